#!/bin/bash
# Installs what is missing, starts PostgreSQL (standing in for SQL Server), loads the schema and builds.
set -e
cd "$(dirname "$0")"
missing=""
command -v mono >/dev/null || missing="$missing mono-complete"
command -v xvfb-run >/dev/null || missing="$missing xvfb xauth"
command -v pg_ctlcluster >/dev/null || missing="$missing postgresql-15"
if [ -n "$missing" ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi
pg_ctlcluster 15 main start 2>/dev/null || true
cd /tmp
su postgres -c "psql -tAc \"SELECT 1 FROM pg_roles WHERE rolname = 'meinedatenbank'\"" | grep -q 1 ||
    su postgres -c "psql -c \"CREATE ROLE meinedatenbank LOGIN PASSWORD 'meinedatenbank'\""
su postgres -c "psql -tAc \"SELECT 1 FROM pg_database WHERE datname = 'MeineDatenbank'\"" | grep -q 1 ||
    su postgres -c "createdb -O meinedatenbank MeineDatenbank"
cd - >/dev/null
PGPASSWORD=meinedatenbank psql -q -h localhost -U meinedatenbank -d MeineDatenbank -f src/MeineDatenbank.sql
dotnet build src
