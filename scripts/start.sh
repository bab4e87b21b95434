#!/usr/bin/env bash
# Starts the back end on this machine: MariaDB and its database (db/setup.sh), the SQL Server
# stand-in (stubs/SqlServer, 127.0.0.1:1433), the insurers' stand-in (stubs/Aseguradoras), the
# mail server, the FastCGI server with web/ and nginx in front of it; then prints the address.
# Logs and pid files go to run/. scripts/stop.sh stops what this started.
# Ports: WEB_PORT (8080), FCGI_PORT (9000), ASEGURADORAS_PORT (8085), SMTP_PORT (25, Web.config's smtp_port).
set -euo pipefail
ROOT=$(cd "$(dirname "$0")/.." && pwd)
RUN=$ROOT/run
WEB_PORT=${WEB_PORT:-8080}
FCGI_PORT=${FCGI_PORT:-9000}
ASEGURADORAS_PORT=${ASEGURADORAS_PORT:-8085}
SMTP_PORT=${SMTP_PORT:-25}
export MONO_IOMAP=all
mkdir -p "$RUN/nginx"
# The folders the application writes to under web/ (Server.MapPath): messages, rates, documents.
mkdir -p "$ROOT/web/Mensajes" "$ROOT/web/Tarifas" "$ROOT/web/CotizacionTmp" "$ROOT/web/PolizasTmp" "$ROOT/web/docs"

bash "$ROOT/scripts/setup.sh"

echo "Building garnerex.sln (log: run/build.log)"
if ! dotnet build "$ROOT/garnerex.sln" -nologo -v q >"$RUN/build.log" 2>&1; then
    grep -E ": error " "$RUN/build.log" | sort -u | head -40
    echo "The build failed: see run/build.log"
    exit 1
fi

# Waits until something listens on 127.0.0.1:$1.
espera() {
    for _ in $(seq 1 60); do
        if escucha "$1"; then return 0; fi
        sleep 1
    done
    echo "$2 is not listening on 127.0.0.1:$1 (see run/)"
    return 1
}

escucha() {
    (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null
}

# Runs a program in the background unless something already listens on its port, then waits for
# it: name, port, command...
arranca() {
    local nombre=$1 puerto=$2; shift 2
    if escucha "$puerto"; then return 0; fi
    nohup "$@" >"$RUN/$nombre.log" 2>&1 &
    echo $! >"$RUN/$nombre.pid"
    espera "$puerto" "$nombre"
}

# The first program built under a stub's folder.
programa() {
    find "$ROOT/$1/bin" -name '*.exe' -path '*net48*' 2>/dev/null | head -1
}

if ! mariadb-admin ping --silent >/dev/null 2>&1; then
    service mariadb start >"$RUN/mariadb.log" 2>&1
    touch "$RUN/mariadb.started"
elif [ "$(mariadb -N -e 'SELECT @@lower_case_table_names')" != 1 ]; then
    service mariadb restart >"$RUN/mariadb.log" 2>&1
fi
espera 3306 MariaDB

if [ -f "$ROOT/db/setup.sh" ]; then
    bash "$ROOT/db/setup.sh"
fi

SQLSERVER=$(programa stubs/SqlServer)
if [ -n "$SQLSERVER" ]; then
    arranca sqlserver 1433 mono "$SQLSERVER"
fi

ASEGURADORAS=$(programa stubs/Aseguradoras)
if [ -n "$ASEGURADORAS" ]; then
    arranca aseguradoras "$ASEGURADORAS_PORT" mono "$ASEGURADORAS" "$ASEGURADORAS_PORT"
fi

# Mail (General.smtp_*): Debian's aiosmtpd keeps each message it receives as a file in run/correo
# (a Maildir: new/ holds the messages).
arranca correo "$SMTP_PORT" /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:"$SMTP_PORT" -c aiosmtpd.handlers.Mailbox "$RUN/correo"

arranca fastcgi "$FCGI_PORT" fastcgi-mono-server4 /applications=/:"$ROOT/web" /socket=tcp:127.0.0.1:"$FCGI_PORT"

cat >"$RUN/nginx.conf" <<CONF
worker_processes 1;
pid $RUN/nginx.pid;
error_log $RUN/nginx/error.log;
events { worker_connections 64; }
http {
    access_log $RUN/nginx/access.log;
    client_body_temp_path $RUN/nginx/body;
    fastcgi_temp_path $RUN/nginx/fastcgi;
    proxy_temp_path $RUN/nginx/proxy;
    uwsgi_temp_path $RUN/nginx/uwsgi;
    scgi_temp_path $RUN/nginx/scgi;
    server {
        listen 127.0.0.1:$WEB_PORT;
        root $ROOT/web;
        location / {
            fastcgi_pass 127.0.0.1:$FCGI_PORT;
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_read_timeout 600s;
        }
    }
}
CONF
if ! escucha "$WEB_PORT"; then
    nginx -c "$RUN/nginx.conf" -p "$RUN/nginx"
    espera "$WEB_PORT" nginx
fi

# The first request starts the ASP.NET application.
for _ in $(seq 1 60); do
    codigo=$(curl -s -o /dev/null -w '%{http_code}' "http://127.0.0.1:$WEB_PORT/api.ashx" || true)
    case "$codigo" in 000|502|503|504) sleep 1 ;; *) break ;; esac
done
echo "The back end answers at http://127.0.0.1:$WEB_PORT/api.ashx?job=<job>&<argument>=<value>..."
