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
nsd() { # nsd NNN project.vbproj datafolder...: company data folder run/NNN (kept between starts), registry for NSGUTIL, build, run
  local d="$top/run/$1" reg="$HOME/.mono/registry/CurrentUser/software/nsn/contanet_gestion/settings"
  local exe="$top/$(dirname "$2")/bin/Debug/net48/$(basename "$2" .vbproj).exe"
  mkdir -p "$d/salida" "$reg"
  for s in "${@:3}"; do cp -rn "$top/$s/." "$d/"; done
  printf '<values>\n<value name="DATOS_DIR" type="string">%s</value>\n<value name="Active" type="string">total01.gnt</value>\n<value name="Exe_Dir" type="string">%s</value>\n</values>\n' "$d" "$(dirname "$exe")" > "$reg/values.xml"
  [ -f "$exe" ] || dotnet build "$top/$2" -nologo -v q >&2
  cd "$d"
  run es_ES.UTF-8 "$exe"
}
case "$part" in
  004) nsd 004 004_ConnectWelmeza/src/ConnectWelmeza.vbproj 004_ConnectWelmeza/data ;;
  005) nsd 005 005_BancoM/src/BancoM.vbproj 005_BancoM/data ;;
  007) nsd 007 007_AlmaNet/src/AlmaNet.vbproj 007_AlmaNet/data ;;
  008) nsd 008 008_ConnetGB/src/ConnetGB.vbproj 004_ConnectWelmeza/data 008_ConnetGB/data ;;
  009) nsd 009 009_ConnetTelvovik/src/ConnetTelvovik.vbproj 004_ConnectWelmeza/data 009_ConnetTelvovik/data ;;
  011) nsd 011 011_TransNEt/src/TransNEt.vbproj 011_TransNEt/data ;;
  001) bash stubs/SqlServer/serve.sh && bash stubs/CedulaApi/serve.sh && bash stubs/Smtp/serve.sh &&
       dotnet build 001_ZenvezaLook/src/ZenvezaLook.vbproj -nologo -v q >/dev/null &&
       bash 001_ZenvezaLook/src/prepare-run.sh run/001 && cd run/001 &&
       run es_EC.UTF-8 "$top/001_ZenvezaLook/src/bin/Debug/net48/ZenvezaLook.exe" ;;
  *) echo "no start for $part here (see README)"; exit 2 ;;
esac
