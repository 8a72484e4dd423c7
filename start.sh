#!/bin/bash
# Starts AlvoRo under Mono with the stand-ins from stubs/ (SQL Server, support server, locate
# server). Arguments such as /Lookup or /CLIPBOARD are passed through to the program.
set -e
cd "$(dirname "$0")"
ROOT=$PWD
dotnet build 001_AlvoRo/src/AlvoRo.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServerStandIn.vbproj -nologo -v q
grep -q support.partsvendor.example /etc/hosts || echo "127.0.0.1 support.partsvendor.example" >> /etc/hosts
mkdir -p "/usr/share/Garvidor/DRASARIO Parts Locator"
DATA=${ALVORO_STANDIN_DATA:-$HOME/.alvoro-standin}
mkdir -p "$DATA"
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServerStandIn.dll "$ROOT" "$DATA" > "$DATA/standin.log" 2>&1 &
STANDIN=$!
trap 'kill $STANDIN 2>/dev/null || true' EXIT
for i in $(seq 50); do grep -q Ready "$DATA/standin.log" && break; sleep 0.2; done
MONO_IOMAP=all LANG=en_US.UTF-8 mono 001_AlvoRo/src/bin/Debug/net48/AlvoRo.exe "$@"
