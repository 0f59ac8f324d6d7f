#!/usr/bin/env bash
# Installs (if missing) and starts PostgreSQL, creates the role and database that the settings
# (App.config of ejemplo/ and tests/) name, and loads the schemas. Run as root; safe to run twice.
set -euo pipefail
cd "$(dirname "$0")/.."
DB_USER=lanvora DB_PASS=lanvora DB_NAME=lanvora

if ! command -v pg_ctlcluster >/dev/null || ! ls /usr/lib/postgresql/*/bin/postgres >/dev/null 2>&1; then
    apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q postgresql
fi
VERSION=$(ls /usr/lib/postgresql | sort -n | tail -1)
if ! pg_lsclusters -h | grep -q "^$VERSION main"; then
    pg_createcluster "$VERSION" main
fi
pg_ctlcluster "$VERSION" main start >/dev/null 2>&1 || true
for _ in $(seq 30); do pg_isready -q -h 127.0.0.1 && break; sleep 1; done

psql_admin() { su postgres -c "psql -v ON_ERROR_STOP=1 -q $*"; }
if [ -z "$(psql_admin "-tAc \"SELECT 1 FROM pg_roles WHERE rolname = '$DB_USER'\"")" ]; then
    psql_admin "-c \"CREATE ROLE $DB_USER LOGIN PASSWORD '$DB_PASS'\""
fi
if [ -z "$(psql_admin "-tAc \"SELECT 1 FROM pg_database WHERE datname = '$DB_NAME'\"")" ]; then
    psql_admin "-c \"CREATE DATABASE $DB_NAME OWNER $DB_USER\""
fi
for schema in src/PolizaHogar.sql stubs/midryx/midryx.sql; do
    PGOPTIONS="-c client_min_messages=warning" PGPASSWORD=$DB_PASS psql -v ON_ERROR_STOP=1 -q -h 127.0.0.1 -U "$DB_USER" -d "$DB_NAME" -f "$schema"
done
