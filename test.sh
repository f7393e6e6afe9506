#!/usr/bin/env bash
# Installs what a clean machine lacks, builds the solution and runs every test project under Mono.
set -euo pipefail
cd "$(dirname "$0")"

need=()
command -v mono >/dev/null || need+=(mono-devel)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
command -v locale-gen >/dev/null || need+=(locales)
# 010's tests: a TrueType font stands for the Code 39 font of FenveRia's data folder
[ -f /usr/share/fonts/truetype/dejavu/DejaVuSans.ttf ] || need+=(fonts-dejavu-core)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi
for l in es_EC es_ES; do
  grep -q "^$l.UTF-8" /etc/locale.gen 2>/dev/null || echo "$l.UTF-8 UTF-8" >> /etc/locale.gen
done
locale -a 2>/dev/null | grep -qi '^es_EC.utf8' && locale -a | grep -qi '^es_ES.utf8' || locale-gen >/dev/null

export MONO_IOMAP=all
dotnet build EnterpriseApplications.sln -nologo -v q
# services 001's tests talk to: PostgreSQL behind the SQL Server stand-in (fresh seed), ID-card API, SMTP
bash stubs/SqlServer/serve.sh --reload
bash stubs/CedulaApi/serve.sh
bash stubs/Smtp/serve.sh
# 019: MariaDB with its schema
bash 019_RegistroAPP/db/setup.sh
out=$(mktemp)
set +e
# A test host that stops making progress for 5 minutes (the longest test takes 20 s) is ended and the test it was
# running named, instead of the run waiting for ever; if no test failed, such a project runs once more on a fresh
# database.
hang=(--blame-hang-timeout 5m --blame-hang-dump-type none)
xvfb-run -a dotnet test EnterpriseApplications.sln --no-build -nologo -m:1 "${hang[@]}" 2>&1 | tee "$out"
rc=${PIPESTATUS[0]}
aborted=$(awk '/^Test run for /{d=$4} /^Test Run Aborted/{print d}' "$out")
if [ "$rc" -ne 0 ] && [ -n "$aborted" ] && ! grep -q '^  Failed ' "$out"; then
  rc=0
  for dll in $aborted; do
    echo "Running $dll once more"
    sed -i "/^\(Passed\|Failed\)!.* - ${dll##*/} /d" "$out"
    bash stubs/SqlServer/serve.sh --reload
    xvfb-run -a dotnet test "$dll" "${hang[@]}" 2>&1 | tee -a "$out"
    [ "${PIPESTATUS[0]}" -eq 0 ] || rc=1
  done
fi
set -e
sum() { grep -oE "$1: +[0-9]+" "$out" | awk '{n += $2} END {print n + 0}'; }
echo "$(sum Passed) passed, $(sum Failed) failed"
exit "$rc"
