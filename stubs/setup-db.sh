#!/usr/bin/env bash
# Stand-in for the SQL Server that the program was written for: starts this machine's PostgreSQL,
# creates the role and database named by src/App.config's ConnectionString, and loads
# stubs/sqlserver.sql (what the given SQL needs of SQL Server) and the program's schema.
# Usage: bash stubs/setup-db.sh [--fresh]   (--fresh drops the database first)
set -eu
here=$(cd "$(dirname "$0")" && pwd)
top=$(dirname "$here")
cnx=$(sed -n 's/.*key="ConnectionString" value="\([^"]*\)".*/\1/p' "$top/src/App.config")
part() { printf '%s' "$cnx" | tr ';' '\n' | sed -n "s/^ *$1 *= *//Ip" | head -n1; }
db=$(part 'Initial Catalog'); user=$(part 'User ID'); pass=$(part 'Password')
ver=$(ls /usr/lib/postgresql | sort -n | tail -n1)
pg_ctlcluster "$ver" main start 2>/dev/null || true
for i in $(seq 1 30); do su postgres -c "psql -qAtc 'select 1'" >/dev/null 2>&1 && break; sleep 1; done
asp() { su postgres -c "psql -v ON_ERROR_STOP=1 -qAt $*"; }
[ "${1:-}" = "--fresh" ] && asp "-c 'DROP DATABASE IF EXISTS \"$db\" WITH (FORCE)'"
[ -n "$(asp "-c \"SELECT 1 FROM pg_roles WHERE rolname='$user'\"")" ] ||
  asp "-c \"CREATE ROLE \\\"$user\\\" LOGIN SUPERUSER PASSWORD '$pass'\""
# stubs/sqlserver.sql goes into template1 too, so that every database created later has it.
su postgres -c "psql -v ON_ERROR_STOP=1 -q -d template1" < "$here/sqlserver.sql"
fresh=
if [ -z "$(asp "-c \"SELECT 1 FROM pg_database WHERE datname='$db'\"")" ]; then
  asp "-c 'CREATE DATABASE \"$db\" OWNER \"$user\"'"
  fresh=1
fi
sql() { PGPASSWORD="$pass" psql -v ON_ERROR_STOP=1 -q -h 127.0.0.1 -U "$user" -d "$db" -f "$1"; }
sql "$here/sqlserver.sql"
if [ -n "$fresh" ] && [ -f "$top/src/Database/NetAdvantage.sql" ]; then sql "$top/src/Database/NetAdvantage.sql"; fi
echo "PostgreSQL ready: database $db, role $user"
