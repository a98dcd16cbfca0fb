#!/usr/bin/env bash
# Stand-in for the ERP's SQL Server: starts a local PostgreSQL 15 on port 5433 (trust, this machine
# only) and loads the database jk_towary anew from stubs/erp.sql. Safe to run twice.
set -e
cd "$(dirname "$0")/.."
bin=/usr/lib/postgresql/15/bin
dane=/var/lib/postgresql/jk_towary
[ -x $bin/initdb ] || { apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq postgresql-15 >/dev/null; }
[ -d $dane ] || runuser -u postgres -- $bin/initdb -D $dane -A trust -U postgres >/dev/null
runuser -u postgres -- $bin/pg_ctl -D $dane status >/dev/null ||
    runuser -u postgres -- $bin/pg_ctl -D $dane -o "-p 5433 -k /tmp" -l $dane/log -w start >/dev/null
psql="psql -h localhost -p 5433 -U postgres -v ON_ERROR_STOP=1 -q"
$psql -tAc "SELECT 1 FROM pg_database WHERE datname = 'jk_towary'" | grep -q 1 || $psql -c "CREATE DATABASE jk_towary"
$psql -d jk_towary -f stubs/erp.sql
