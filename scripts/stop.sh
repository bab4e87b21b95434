#!/usr/bin/env bash
# Stops what scripts/start.sh started: nginx, the FastCGI server, the stand-ins and the mail server,
# and MariaDB when start.sh was the one that started it.
ROOT=$(cd "$(dirname "$0")/.." && pwd)
RUN=$ROOT/run
if [ -f "$RUN/nginx.pid" ]; then
    nginx -c "$RUN/nginx.conf" -p "$RUN/nginx" -s quit 2>/dev/null || kill "$(cat "$RUN/nginx.pid")" 2>/dev/null
fi
for nombre in fastcgi aseguradoras correo sqlserver; do
    if [ -f "$RUN/$nombre.pid" ]; then
        pid=$(cat "$RUN/$nombre.pid")
        kill "$pid" 2>/dev/null
        for _ in $(seq 1 20); do kill -0 "$pid" 2>/dev/null || break; sleep 0.5; done
        rm -f "$RUN/$nombre.pid"
    fi
done
if [ -f "$RUN/mariadb.started" ]; then
    service mariadb stop >/dev/null 2>&1
    rm -f "$RUN/mariadb.started"
fi
true
