#!/usr/bin/env bash
# bash start.sh NNN: starts program NNN as a user runs it here (Mono, on Xvfb when no display is set).
set -euo pipefail
cd "$(dirname "$0")"
top=$(pwd)
part=${1:?usage: bash start.sh NNN}
export MONO_IOMAP=all
run() { # run LANG exe
  export LANG=$1 LC_ALL=$1
  if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a mono "$2"; else exec mono "$2"; fi
}
case "$part" in
  001) bash stubs/SqlServer/serve.sh && bash stubs/CedulaApi/serve.sh && bash stubs/Smtp/serve.sh &&
       dotnet build 001_ZenvezaLook/src/ZenvezaLook.vbproj -nologo -v q >/dev/null &&
       bash 001_ZenvezaLook/src/prepare-run.sh run/001 && cd run/001 &&
       run es_EC.UTF-8 "$top/001_ZenvezaLook/src/bin/Debug/net48/ZenvezaLook.exe" ;;
  *) echo "no start for $part here (see README)"; exit 2 ;;
esac
