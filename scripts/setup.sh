#!/usr/bin/env bash
# Installs what the back end needs to run on Debian 12, once: MariaDB, nginx, Mono and its
# FastCGI server. Installs nothing that is already there. MariaDB gets lower_case_table_names = 1,
# because the code spells its tables in either case (db.Seleccion upper-cases whole queries).
# python3-aiosmtpd is the mail server that start.sh runs.
set -euo pipefail
conf=/etc/mysql/mariadb.conf.d/60-garnerex.cnf
if [ ! -f "$conf" ]; then
    mkdir -p "$(dirname "$conf")"
    printf '[mysqld]\nlower_case_table_names = 1\n' >"$conf"
fi
need=()
command -v mariadbd >/dev/null || need+=(mariadb-server)
command -v nginx >/dev/null || need+=(nginx-light)
command -v fastcgi-mono-server4 >/dev/null || need+=(mono-fastcgi-server4)
dpkg -s mono-complete >/dev/null 2>&1 || need+=(mono-complete)
dpkg -s python3-aiosmtpd >/dev/null 2>&1 || need+=(python3-aiosmtpd)
command -v curl >/dev/null || need+=(curl)
if [ ${#need[@]} -gt 0 ]; then
    export DEBIAN_FRONTEND=noninteractive
    apt-get update -qq
    apt-get install -y -qq "${need[@]}"
fi
