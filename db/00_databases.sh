#!/usr/bin/env bash
# Creates the role and the two databases named in CFG_MULTISERVER.INI ([DATABASE_01]: SQLUSER,
# SQLPASSWD, DATABASE_ACCOUNT, DATABASE_FACTORY) and loads into each of them the SQL Server
# stand-in's built-ins (stubs/SqlServer/builtins.sql), then db/*.sql in file-name order. Their
# collation orders letters without regard to case (ICU und-u-ks-level2), as SQL Server's default does.
#   bash db/00_databases.sh fresh   drops both databases first
#   bash db/00_databases.sh keep    leaves a database that exists as it is
# psql reaches the server as its superuser through PGHOST, PGPORT and PGUSER (talrazo.sh sets them).
set -euo pipefail
ROOT=$(cd "$(dirname "$0")/.." && pwd)
mode=${1:-fresh}
export PGOPTIONS="-c client_min_messages=warning"

ini() {
  sed -n '/^\[DATABASE_01\]/,/^\[/p' "$ROOT/CFG_MULTISERVER.INI" | tr -d '\r' |
    sed -n "s/^$1=//p" | head -1
}
user=$(ini SQLUSER)
passwd=$(ini SQLPASSWD)

psql -q -v ON_ERROR_STOP=1 -d postgres -v user="$user" -v passwd="$passwd" <<'SQL'
SELECT format('CREATE ROLE %I LOGIN', :'user')
 WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = :'user') \gexec
ALTER ROLE :"user" LOGIN PASSWORD :'passwd';
SQL

for db in "$(ini DATABASE_ACCOUNT)" "$(ini DATABASE_FACTORY)"; do
  if [ "$mode" = fresh ]; then
    echo 'DROP DATABASE IF EXISTS :"db" WITH (FORCE)' | psql -q -v ON_ERROR_STOP=1 -d postgres -v db="$db" >/dev/null
  fi
  if [ -n "$(echo "SELECT 1 FROM pg_database WHERE datname = :'db'" | psql -tA -d postgres -v db="$db")" ]; then
    continue
  fi
  echo "CREATE DATABASE :\"db\" OWNER :\"user\" TEMPLATE template0 ENCODING 'UTF8' LOCALE 'C'
        LOCALE_PROVIDER icu ICU_LOCALE 'und-u-ks-level2'" | psql -q -v ON_ERROR_STOP=1 -d postgres -v db="$db" -v user="$user"
  for f in "$ROOT/stubs/SqlServer/builtins.sql" "$ROOT"/db/*.sql; do
    psql -q -v ON_ERROR_STOP=1 -U "$user" -d "$db" -f "$f" >/dev/null
  done
done
