#!/usr/bin/env bash
# Starts PostgreSQL (creating the role, database, schema and seed where missing),
# fastcgi-mono-server4 with the page on 127.0.0.1:9000 and nginx on 127.0.0.1:8080.
set -euo pipefail
cd "$(dirname "$0")/.."
run=/tmp/intubation-details
mkdir -p "$run"
bash scripts/stop.sh --web

version=$(ls /usr/lib/postgresql | sort -n | tail -n 1)
pg_lsclusters -h | grep -q "^$version main" || pg_createcluster "$version" main >/dev/null
pg_ctlcluster "$version" main status >/dev/null || pg_ctlcluster "$version" main start
as_postgres() { runuser -u postgres -- psql -qtAc "$1"; }
[ "$(as_postgres "SELECT 1 FROM pg_roles WHERE rolname = 'intubation'")" = 1 ] ||
  as_postgres "CREATE ROLE intubation LOGIN PASSWORD 'intubation'"
[ "$(as_postgres "SELECT 1 FROM pg_database WHERE datname = 'intubation'")" = 1 ] ||
  as_postgres "CREATE DATABASE intubation OWNER intubation"
PGPASSWORD=intubation PGOPTIONS=--client-min-messages=warning psql -h 127.0.0.1 -U intubation -d intubation -q -v ON_ERROR_STOP=1 -f db/schema.sql -f db/seed.sql

setsid fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 > "$run/fastcgi.log" 2>&1 &
echo $! > "$run/fastcgi.pid"
nginx -p "$PWD/" -c "$PWD/nginx/nginx.conf"

url="http://127.0.0.1:8080/NS/IntubationDetails.aspx?Pt_No=P0001&IpNo=IP0001&AdmitDate=10/12/2026&Cmodule=NS&DoCode=D001"
for _ in $(seq 60); do
  curl -sf -o /dev/null "$url" && { echo "$url"; exit 0; }
  sleep 1
done
echo "The page did not answer; see $run/fastcgi.log" >&2
exit 1
