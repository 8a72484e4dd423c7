#!/bin/bash
# Starts AlvoRo under Mono with the stand-ins from stubs/ (SQL Server, support server, locate
# server). Arguments such as /Lookup or /CLIPBOARD are passed through to the program.
set -e
cd "$(dirname "$0")"
dotnet build 001_AlvoRo/src/AlvoRo.vbproj -nologo -v q
mkdir -p "/usr/share/Garvidor/DRASARIO Parts Locator"
DATA=${ALVORO_STANDIN_DATA:-$HOME/.alvoro-standin}
. stubs/start-standins.sh
MONO_IOMAP=all LANG=en_US.UTF-8 mono 001_AlvoRo/src/bin/Debug/net48/AlvoRo.exe "$@"
