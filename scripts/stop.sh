#!/usr/bin/env bash
# Stops nginx and fastcgi-mono-server4 that scripts/start.sh started, and PostgreSQL unless --web is given.
set -u
cd "$(dirname "$0")/.."
run=/tmp/intubation-details
[ -f "$run/nginx.pid" ] && nginx -p "$PWD/" -c "$PWD/nginx/nginx.conf" -s stop 2>/dev/null
[ -f "$run/fastcgi.pid" ] && kill -- -"$(cat "$run/fastcgi.pid")" 2>/dev/null
rm -f "$run/fastcgi.pid"
for _ in $(seq 50); do
  { [ -f "$run/nginx.pid" ] || (: > /dev/tcp/127.0.0.1/9000) 2>/dev/null; } || break
  sleep 0.2
done
[ "${1:-}" = --web ] || pg_ctlcluster "$(ls /usr/lib/postgresql | sort -n | tail -n 1)" main stop 2>/dev/null
exit 0
