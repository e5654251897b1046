#!/usr/bin/env bash
# The ERP "Velvovex" that the importer reads over ODBC (CyriNexClass Interfaces, Velvovex): a database
# "velvovex" on the PostgreSQL server of scripts/db.sh, loaded from scripts/velvovex.sql when new,
# an ODBC data source "Velvovex" (unixODBC + odbc-postgresql) pointing at it, and the company
# record acy_id 1 of CyriNex naming that data source (Acc_Company.acy_odbcro).
# "erp.sh reset" drops the database and loads the script again. Safe to run again.
set -euo pipefail
cd "$(dirname "$0")/.."

PORT=${CYRINEX_DB_PORT:-55432}
DB=velvovex
DSN=Velvovex
DBUSER=cyrinex
DBPASS=cyrinex
SCRIPT=scripts/velvovex.sql

scripts/db.sh >/dev/null

if [ "$(id -u)" = 0 ]; then
    DATA=/var/lib/postgresql/cyrinex
    AS=(runuser -u postgres --)
    ODBCSCOPE=-l
else
    DATA=${CYRINEX_DB_DATA:-$HOME/.cyrinex-pg}
    AS=()
    ODBCSCOPE=-h
fi
psql_admin() { "${AS[@]}" psql -X -q -h "$DATA" -p "$PORT" -U postgres -v ON_ERROR_STOP=1 "$@"; }
psql_user() { PGPASSWORD=$DBPASS psql -X -q -h 127.0.0.1 -p "$PORT" -U "$DBUSER" -v ON_ERROR_STOP=1 "$@"; }

if [ "${1:-}" = reset ]; then
    psql_admin -d postgres -c "DROP DATABASE IF EXISTS $DB WITH (FORCE)"
fi

if ! psql_admin -d postgres -tAc "SELECT 1 FROM pg_database WHERE datname = '$DB'" | grep -q 1; then
    psql_admin -d postgres -c "CREATE DATABASE $DB OWNER $DBUSER ENCODING 'UTF8' TEMPLATE template0"
    psql_admin -d postgres -c "ALTER DATABASE $DB SET search_path = dbo, public"
    if ! psql_user -d "$DB" -1 -f "$SCRIPT" >/dev/null; then
        psql_admin -d postgres -c "DROP DATABASE $DB"
        echo "erp.sh: $SCRIPT failed to load" >&2
        exit 1
    fi
fi

# The data source, replaced each time so that it follows the settings above. BoolsAsChar=0 hands
# boolean columns to ODBC as bits.
tmp=$(mktemp)
cat > "$tmp" <<INI
[$DSN]
Description=Velvovex ERP (PostgreSQL)
Driver=PostgreSQL Unicode
Servername=127.0.0.1
Port=$PORT
Database=$DB
Username=$DBUSER
Password=$DBPASS
BoolsAsChar=0
INI
odbcinst -u -s $ODBCSCOPE -n "$DSN" >/dev/null 2>&1 || true
odbcinst -i -s $ODBCSCOPE -f "$tmp" >/dev/null
rm -f "$tmp"

# The company record names the data source.
psql_user -d cyrinex -v dsn="$DSN" <<'SQL'
UPDATE Acc_Company SET acy_odbcro = :'dsn' WHERE acy_id = 1;
SQL

echo "Velvovex: ODBC data source $DSN -> database $DB on 127.0.0.1:$PORT (Acc_Company 1 acy_odbcro = $DSN)"
