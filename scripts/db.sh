#!/usr/bin/env bash
# Starts the program's PostgreSQL server (a cluster of its own, on 127.0.0.1:55432), creates the
# database and its user, and loads CyriNex/src/Script0.sql when the database is new.
# "db.sh reset" drops the database and loads the script again. Safe to run again.
set -euo pipefail
cd "$(dirname "$0")/.."

PGBIN=$(ls -d /usr/lib/postgresql/*/bin 2>/dev/null | sort -V | tail -1)
PORT=${CYRINEX_DB_PORT:-55432}
DB=cyrinex
DBUSER=cyrinex
DBPASS=cyrinex
SCRIPT=CyriNex/src/Script0.sql

if [ "$(id -u)" = 0 ]; then
    DATA=/var/lib/postgresql/cyrinex
    AS=(runuser -u postgres --)
    mkdir -p "$DATA" && chown postgres:postgres "$DATA" && chmod 700 "$DATA"
else
    DATA=${CYRINEX_DB_DATA:-$HOME/.cyrinex-pg}
    AS=()
    mkdir -p "$DATA" && chmod 700 "$DATA"
fi

if [ ! -f "$DATA/PG_VERSION" ]; then
    "${AS[@]}" "$PGBIN/initdb" -D "$DATA" -U postgres -E UTF8 --locale=C \
        --auth-local=trust --auth-host=scram-sha-256 >/dev/null
    cat >> "$DATA/postgresql.conf" <<CONF
listen_addresses = '127.0.0.1'
port = $PORT
unix_socket_directories = '$DATA'
CONF
fi

if ! "${AS[@]}" "$PGBIN/pg_ctl" -D "$DATA" status >/dev/null 2>&1; then
    "${AS[@]}" "$PGBIN/pg_ctl" -D "$DATA" -l "$DATA/server.log" -w start >/dev/null
fi

psql_admin() { "${AS[@]}" psql -X -q -h "$DATA" -p "$PORT" -U postgres -v ON_ERROR_STOP=1 "$@"; }

if [ "${1:-}" = reset ]; then
    psql_admin -d postgres -c "DROP DATABASE IF EXISTS $DB WITH (FORCE)"
fi

psql_admin -d postgres -tAc "SELECT 1 FROM pg_roles WHERE rolname = '$DBUSER'" | grep -q 1 ||
    psql_admin -d postgres -c "CREATE ROLE $DBUSER LOGIN PASSWORD '$DBPASS'"

if ! psql_admin -d postgres -tAc "SELECT 1 FROM pg_database WHERE datname = '$DB'" | grep -q 1; then
    psql_admin -d postgres -c "CREATE DATABASE $DB OWNER $DBUSER ENCODING 'UTF8' LC_CTYPE 'C.UTF-8' LC_COLLATE 'C.UTF-8' TEMPLATE template0"
    if ! PGPASSWORD=$DBPASS psql -X -q -h 127.0.0.1 -p "$PORT" -U "$DBUSER" -d "$DB" \
            -v ON_ERROR_STOP=1 -1 -f "$SCRIPT" >/dev/null; then
        psql_admin -d postgres -c "DROP DATABASE $DB"
        echo "db.sh: $SCRIPT failed to load" >&2
        exit 1
    fi
fi

scripts/cert.sh
echo "PostgreSQL: host 127.0.0.1 port $PORT database $DB user $DBUSER password $DBPASS (data $DATA)"
