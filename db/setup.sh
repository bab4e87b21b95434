#!/usr/bin/env bash
# Creates the back end's MariaDB database (garnerex) and its user (garnerex, password garnerex,
# from localhost and 127.0.0.1) on a running MariaDB, as root through the unix socket, then loads
# schema.sql, seed.sql and any other .sql file of this folder (admon.sql: the administration
# databases). Running it again keeps what is there: the tables are created only when missing, and
# seed rows already present stay. The user gets every privilege, with grant option, since the
# administration code creates databases and grants users (generico.crearBaseDatos, asignaUsuarioDB).
set -euo pipefail
DIR=$(cd "$(dirname "$0")" && pwd)
DB=garnerex
USR=garnerex
PASS=garnerex

mariadb -u root <<SQL
CREATE DATABASE IF NOT EXISTS \`$DB\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS '$USR'@'localhost' IDENTIFIED BY '$PASS';
CREATE USER IF NOT EXISTS '$USR'@'127.0.0.1' IDENTIFIED BY '$PASS';
GRANT ALL PRIVILEGES ON *.* TO '$USR'@'localhost' WITH GRANT OPTION;
GRANT ALL PRIVILEGES ON *.* TO '$USR'@'127.0.0.1' WITH GRANT OPTION;
FLUSH PRIVILEGES;
SQL

for f in "$DIR/schema.sql" "$DIR/seed.sql" $(ls "$DIR"/*.sql | grep -v -e '/schema.sql$' -e '/seed.sql$' || true); do
    mariadb -u root --default-character-set=utf8mb4 "$DB" <"$f"
done
echo "MariaDB database $DB is ready (user $USR)."
