#!/usr/bin/env bash
# Starts 001_ZenvezaLook's database server: PostgreSQL (database zenveza, role zenveza, schema dbo, loaded from
# 001_ZenvezaLook/db/*.sql when new) and in front of it the SQL Server stand-in (TDS on 127.0.0.1, port in
# settings.json). Idempotent. --reload: stops the stand-in, loads 001's database anew, starts the stand-in again.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
top=$(cd "$here/../.." && pwd)
log=/tmp/zenveza-sqlserver.log
pidfile=/tmp/zenveza-sqlserver.pid
port=$(sed -n 's/.*"Port": *\([0-9]*\).*/\1/p' "$here/settings.json")
reload=0
[ "${1:-}" = --reload ] && reload=1

if ! command -v pg_ctlcluster >/dev/null; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq postgresql >/dev/null
fi
ver=$(ls /usr/lib/postgresql | sort -n | tail -1)
pg_lsclusters -h | grep -q "^$ver *main " || pg_createcluster "$ver" main >/dev/null
pg_lsclusters -h | grep -q "^$ver *main .*online" || pg_ctlcluster "$ver" main start
for _ in $(seq 30); do pg_isready -q -h 127.0.0.1 && break; sleep 1; done

sql() { PGOPTIONS="-c client_min_messages=warning" runuser -u postgres -- psql -qtAX -v ON_ERROR_STOP=1 -c "$1"; }
[ "$(sql "select 1 from pg_roles where rolname='zenveza'")" = 1 ] ||
  sql "create role zenveza login superuser password 'zenveza'"

running() { [ -f "$pidfile" ] && kill -0 "$(cat "$pidfile")" 2>/dev/null; }
if [ $reload = 1 ] && running; then
  pid=$(cat "$pidfile")
  kill "$pid"
  while kill -0 "$pid" 2>/dev/null; do sleep 0.2; done
  rm -f "$pidfile"
fi

if [ $reload = 1 ] || [ "$(sql "select 1 from pg_database where datname='zenveza'")" != 1 ]; then
  sql "drop database if exists zenveza with (force)"
  sql "create database zenveza owner zenveza"
  sql "alter database zenveza set search_path = dbo, public"
  sql "alter database zenveza set datestyle = 'ISO, DMY'"
  export PGPASSWORD=zenveza PGOPTIONS="-c client_min_messages=warning"
  psql -qX -h 127.0.0.1 -U zenveza -d zenveza -v ON_ERROR_STOP=1 -c "create schema if not exists dbo"
  shopt -s nullglob
  for f in "$top"/001_ZenvezaLook/db/*.sql; do
    psql -qX -h 127.0.0.1 -U zenveza -d zenveza -v ON_ERROR_STOP=1 -f "$f" >/dev/null
  done
fi

if ! running; then
  dotnet build "$here/SqlServer.csproj" -nologo -v q >"$log" 2>&1 || { cat "$log" >&2; exit 1; }
  nohup dotnet "$here/bin/Debug/net10.0/SqlServer.dll" "$here/settings.json" >"$log" 2>&1 &
  echo $! >"$pidfile"
fi
for _ in $(seq 60); do
  (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && exit 0
  running || break
  sleep 0.5
done
echo "SQL Server stand-in did not start; see $log" >&2
exit 1
