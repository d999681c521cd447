#!/bin/bash
# Builds everything and runs all tests under Mono (with Xvfb when there is no DISPLAY).
# Prints the runner's summary and a last line "N passed, N failed".
cd "$(dirname "$0")/.." || exit 1
export HPE_REPO=$PWD
export DOTNET_NOLOGO=1 DOTNET_CLI_TELEMETRY_OPTOUT=1
dotnet build tests/HPE100.Tests/HPE100.Tests.vbproj -nologo -v q || exit 1
dotnet build -c Release stubs/ModuleStandIn/ModuleStandIn.vbproj -nologo -v q || exit 1
gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl || exit 1
if [ -z "$DISPLAY" ]; then
    # Xvfb picks a free display and writes its number to fd 3 once it accepts clients
    dfile=$(mktemp)
    Xvfb -displayfd 3 -screen 0 1600x1000x24 3>"$dfile" >/dev/null 2>&1 &
    xvfb=$!
    for _ in $(seq 100); do [ -s "$dfile" ] && break; sleep 0.1; done
    export DISPLAY=:$(head -1 "$dfile")
    rm -f "$dfile"
fi
runner=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
log=$(mktemp)
XDG_DATA_HOME=$(mktemp -d) LD_PRELOAD=$PWD/stubs/ptyshim.so MONO_IOMAP=all mono "$runner" tests/HPE100.Tests/bin/Debug/net48/HPE100.Tests.dll -parallel none "$@" 2>&1 | tee "$log"
[ -n "$xvfb" ] && kill $xvfb
read total failed errors <<<"$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \3 \2/p' "$log" | tail -1)"
rm -f "$log"
[ -z "$total" ] && { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - failed)) passed, $((failed + errors)) failed"
[ "$failed" = 0 ] && [ "$errors" = 0 ]
