#!/bin/bash
# Builds both parts, the stand-ins and the tests, starts Xvfb and the stand-ins (fresh databases),
# runs the xunit tests under Mono and prints "N passed, N failed".
set -e
cd "$(dirname "$0")"
ROOT=$PWD
dotnet build 001_AlvoRo/tests/AlvoRo.Tests.vbproj -nologo -v q
dotnet build 002_AlvoRoAutomaticUpdater/tests/AlvoRoAutomaticUpdater.Tests.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServerStandIn.vbproj -nologo -v q
grep -q support.partsvendor.example /etc/hosts || echo "127.0.0.1 support.partsvendor.example" >> /etc/hosts

export DISPLAY=${DISPLAY:-:99} MONO_IOMAP=all LANG=en_US.UTF-8
pgrep -x Xvfb >/dev/null || { Xvfb "$DISPLAY" -screen 0 1600x1200x24 >/dev/null 2>&1 & sleep 2; }
DATA=$(mktemp -d)
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServerStandIn.dll "$ROOT" "$DATA" > "$DATA/standin.log" 2>&1 &
STANDIN=$!
trap 'kill $STANDIN 2>/dev/null || true' EXIT
for i in $(seq 50); do grep -q Ready "$DATA/standin.log" && break; sleep 0.2; done

RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
set +e
mono "$RUNNER" 001_AlvoRo/tests/bin/Debug/net48/AlvoRo.Tests.dll 002_AlvoRoAutomaticUpdater/tests/bin/Debug/net48/AlvoRoAutomaticUpdater.Tests.dll \
    -parallel none -noappdomain 2>&1 | grep -v "Gtk-WARNING\|fallback 'C' locale" | tee "$DATA/xunit.log"
status=${PIPESTATUS[0]}
total=$(grep -oP 'Total: *\K[0-9]+' "$DATA/xunit.log" | paste -sd+ | bc)
failed=$(grep -oP '(Failed|Errors): *\K[0-9]+' "$DATA/xunit.log" | paste -sd+ | bc)
echo "$((total - failed)) passed, $failed failed"
exit $status
