#!/bin/bash
# Builds both parts, the stand-ins and the tests, starts Xvfb and the stand-ins (fresh databases),
# runs the xunit tests under Mono and prints "N passed, N failed".
set -e
cd "$(dirname "$0")"
dotnet build 001_AlvoRo/tests/AlvoRo.Tests.vbproj -nologo -v q
dotnet build 002_AlvoRoAutomaticUpdater/tests/AlvoRoAutomaticUpdater.Tests.vbproj -nologo -v q
export DISPLAY=${DISPLAY:-:99} MONO_IOMAP=all LANG=en_US.UTF-8
pgrep -x Xvfb >/dev/null || { Xvfb "$DISPLAY" -screen 0 1600x1200x24 >/dev/null 2>&1 & sleep 2; }
DATA=$(mktemp -d)
. stubs/start-standins.sh

RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
set +e
mono "$RUNNER" 001_AlvoRo/tests/bin/Debug/net48/AlvoRo.Tests.dll 002_AlvoRoAutomaticUpdater/tests/bin/Debug/net48/AlvoRoAutomaticUpdater.Tests.dll \
    -parallel none -noappdomain 2>&1 | grep -v "Gtk-WARNING\|fallback 'C' locale" | tee "$DATA/xunit.log"
status=${PIPESTATUS[0]}
total=$(grep -oP 'Total: *\K[0-9]+' "$DATA/xunit.log" | paste -sd+ | bc)
failed=$(grep -oP '(Failed|Errors): *\K[0-9]+' "$DATA/xunit.log" | paste -sd+ | bc)
echo "$((total - failed)) passed, $failed failed"
exit $status
