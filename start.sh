#!/bin/bash
# Starts AlvoRo under Mono with the stand-ins from stubs/ (SQL Server, support server, locate
# server). Arguments such as /Lookup or /CLIPBOARD are passed through to the program.
set -e
cd "$(dirname "$0")"
dotnet build 001_AlvoRo/src/AlvoRo.vbproj -nologo -v q
mkdir -p "/usr/share/Garvidor/DRASARIO Parts Locator"
# The forms ask for Tahoma; fonts-wine's Tahoma lies where fontconfig doesn't look.
if ! fc-match Tahoma | grep -q '"Tahoma"' && [ -f /usr/share/wine/fonts/tahoma.ttf ]; then
    mkdir -p /usr/local/share/fonts
    ln -sf /usr/share/wine/fonts/tahoma.ttf /usr/share/wine/fonts/tahomabd.ttf /usr/local/share/fonts/
    fc-cache -f >/dev/null
fi
DATA=${ALVORO_STANDIN_DATA:-$HOME/.alvoro-standin}
. stubs/start-standins.sh
MONO_IOMAP=all LANG=en_US.UTF-8 mono 001_AlvoRo/src/bin/Debug/net48/AlvoRo.exe "$@"
