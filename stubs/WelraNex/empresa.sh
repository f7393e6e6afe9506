#!/bin/bash
# Lays out the sample company 01 of the .nsd stand-ins (stubs/WelraNex) for a run on Mono:
# copies stubs/WelraNex/empresa/ into DIR (files already there are kept) and writes the registry
# values NSGUTIL.LocalizaEMpresa reads (HKCU\SOFTWARE\NSN\Contanet_Gestion\Settings: DATOS_DIR,
# Exe_Dir, Active) into Mono's file registry.
# Usage: bash stubs/WelraNex/empresa.sh DIR [EXE_DIR]
set -e
dir=$(mkdir -p "$1" && cd "$1" && pwd)
exe=${2:-$dir}
cp -rn "$(dirname "$0")/empresa/." "$dir/"
reg=$HOME/.mono/registry/CurrentUser/software/nsn/contanet_gestion/settings
mkdir -p "$reg"
cat > "$reg/values.xml" <<XML
<values>
<value name="DATOS_DIR" type="string">$dir</value>
<value name="Exe_Dir" type="string">$exe</value>
<value name="Active" type="string">total01.gnt</value>
</values>
XML
