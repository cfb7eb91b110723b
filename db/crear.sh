#!/usr/bin/env bash
# Creates database "taller" on 127.0.0.1 (role taller/taller) and loads the SQL Server stand-in's
# functions, the schema and the seed rows. Run as root or as the postgres user: bash db/crear.sh
set -euo pipefail
cd "$(dirname "$0")"
psql_su() { if [ "$(id -un)" = postgres ]; then psql -v ON_ERROR_STOP=1 -q "$@"; else su postgres -c "psql -v ON_ERROR_STOP=1 -q $(printf '%q ' "$@")"; fi; }
psql_su -c "DROP DATABASE IF EXISTS taller WITH (FORCE)"
psql_su -c "DO \$\$BEGIN IF NOT EXISTS (SELECT 1 FROM pg_roles WHERE rolname='taller') THEN CREATE ROLE taller LOGIN PASSWORD 'taller'; END IF; END\$\$"
psql_su -c "CREATE DATABASE taller OWNER taller"
psql_su -d taller -c "CREATE EXTENSION IF NOT EXISTS citext"
files=(../stubs/SqlServer/tsql.sql schema.sql seed.sql)
for f in "${files[@]}"; do
  PGPASSWORD=taller psql -h 127.0.0.1 -U taller -d taller -v ON_ERROR_STOP=1 -q -f "$f"
done
