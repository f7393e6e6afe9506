#!/usr/bin/env bash
# Starts the ID-card API stand-in for 001_ZenvezaLook on 127.0.0.1 (port in settings.json), in the
# background, and waits for its port. Idempotent.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
log=/tmp/zenveza-cedulaapi.log
pidfile=/tmp/zenveza-cedulaapi.pid
port=$(sed -n 's/.*"Port": *\([0-9]*\).*/\1/p' "$here/settings.json")
running() { [ -f "$pidfile" ] && kill -0 "$(cat "$pidfile")" 2>/dev/null; }
if ! running; then
  dotnet build "$here/CedulaApi.csproj" -nologo -v q >/dev/null
  nohup dotnet "$here/bin/Debug/net10.0/CedulaApi.dll" "$here/settings.json" >"$log" 2>&1 &
  echo $! >"$pidfile"
fi
for _ in $(seq 60); do
  (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && exit 0
  running || break
  sleep 0.5
done
echo "ID-card API stand-in did not start; see $log" >&2
exit 1
