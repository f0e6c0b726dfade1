#!/bin/bash
# Sets up the GofukuSystem database: the logins the programs use, database datadb and the
# schema (schema.sql beside this script). Run as root (or as postgres).
#   setup.sh           create what is missing and (re)apply schema.sql; existing data is kept
#   setup.sh --reset   drop datadb and create it anew (tests)
# Server: PGHOST / PGPORT (default: the local cluster 15/main on port 5432, started if down).
# Logins: the lower-case host name (= SystemInformation.ComputerName.ToLower, the main
# program's login) and postgres (auto backup, updater 001, data check 002), both with the
# password "password".
set -euo pipefail

DIR=$(cd "$(dirname "$0")" && pwd)
RESET=0
[ "${1:-}" = "--reset" ] && RESET=1
export PGPORT=${PGPORT:-5432}
export PGCLIENTENCODING=UTF8 PGOPTIONS="-c client_min_messages=warning"
PCNAME=$(hostname | tr 'A-Z' 'a-z')

# psql as the postgres superuser (peer authentication on the unix socket)
pgsql() {
    if [ "$(id -u)" = 0 ]; then
        runuser -u postgres -- env PGHOST="${PGHOST:-}" PGPORT="$PGPORT" PGCLIENTENCODING=UTF8 PGOPTIONS="$PGOPTIONS" \
            ${PGPASSWORD:+PGPASSWORD="$PGPASSWORD"} psql -X -q -v ON_ERROR_STOP=1 -U postgres "$@"
    else
        psql -X -q -v ON_ERROR_STOP=1 -U postgres "$@"
    fi
}

# start the local cluster when it is the target and is down
if [ -z "${PGHOST:-}" ] && [ "$PGPORT" = 5432 ] && ! pg_isready -q; then
    pg_ctlcluster 15 main start 2>/dev/null || service postgresql start
fi
for _ in $(seq 30); do pg_isready -q && break; sleep 1; done
pg_isready -q || { echo "setup.sh: PostgreSQL is not reachable" >&2; exit 1; }

pgsql -d postgres -v pc="$PCNAME" <<'SQL'
SELECT format('CREATE ROLE %I LOGIN', :'pc')
    WHERE NOT EXISTS (SELECT 1 FROM pg_roles WHERE rolname = :'pc') \gexec
SELECT format('ALTER ROLE %I LOGIN PASSWORD %L', :'pc', 'password') \gexec
ALTER ROLE postgres PASSWORD 'password';
SQL

if [ $RESET = 1 ]; then
    pgsql -d postgres -c "DROP DATABASE IF EXISTS datadb WITH (FORCE);"
fi
if [ -z "$(pgsql -d postgres -tA -c "SELECT 1 FROM pg_database WHERE datname = 'datadb';")" ]; then
    pgsql -d postgres -c "CREATE DATABASE datadb ENCODING 'UTF8' TEMPLATE template0 LC_COLLATE 'C' LC_CTYPE 'C';"
fi

pgsql -d datadb < "$DIR/schema.sql"

# the program reads and writes every table and view and runs LOCK TABLE ... IN ACCESS
# EXCLUSIVE MODE (needs UPDATE/DELETE rights); tables added later by postgres are granted too
pgsql -d datadb -v pc="$PCNAME" <<'SQL'
SELECT format('GRANT ALL ON ALL TABLES IN SCHEMA public TO %I', :'pc') \gexec
SELECT format('GRANT EXECUTE ON ALL FUNCTIONS IN SCHEMA public TO %I', :'pc') \gexec
SELECT format('ALTER DEFAULT PRIVILEGES FOR ROLE postgres IN SCHEMA public GRANT ALL ON TABLES TO %I', :'pc') \gexec
SQL

echo "setup.sh: database datadb ready (logins: $PCNAME, postgres)"
