#!/bin/bash
# Starts the stand-in for the battery module (stubs/ModuleStandIn) on two socat pty pairs, and builds
# the shim that stands in for the serial adapter's control lines (stubs/ptyshim.c). Not the product.
#   stubs/start-standin.sh [--addr 1,2] [--password 123] ...   start (builds if needed), returns when ready
#   stubs/start-standin.sh stop                                 stop what the last start started
# Files go to ${HPE_DIR:-/tmp/hpe100}: ttyProgram (the program's serial port), ttyUsbProgram (its USB
# report device), pids, standin.log (one line per write, coil, boot step), firmware.bin (received image).
# Prints PORT=, USBDEV= and LD_PRELOAD= for running the program (mono) against the stand-in.
here=$(cd "$(dirname "$0")" && pwd)
dir=${HPE_DIR:-/tmp/hpe100}
pidfile=$dir/pids

stop() {
    if [ -f "$pidfile" ]; then
        for p in $(cat "$pidfile"); do kill "$p" 2>/dev/null; done
        rm -f "$pidfile"
    fi
}
fail() { echo "start-standin: $*" >&2; stop; exit 1; }

if [ "$1" = stop ]; then stop; exit 0; fi
stop
mkdir -p "$dir" || exit 1

exe=$here/ModuleStandIn/bin/Release/net48/ModuleStandIn.exe
if [ ! -f "$exe" ] || [ -n "$(find "$here/ModuleStandIn" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$exe")" ]; then
    DOTNET_NOLOGO=1 DOTNET_CLI_TELEMETRY_OPTOUT=1 dotnet build -c Release "$here/ModuleStandIn/ModuleStandIn.vbproj" \
        >"$dir/build.log" 2>&1 || { cat "$dir/build.log" >&2; fail "build failed"; }
fi
shim=$here/ptyshim.so
if [ ! -f "$shim" ] || [ "$here/ptyshim.c" -nt "$shim" ]; then
    gcc -shared -fPIC -o "$shim" "$here/ptyshim.c" -ldl || fail "shim build failed"
fi

rm -f "$dir/ttyProgram" "$dir/ttyModule" "$dir/ttyUsbProgram" "$dir/ttyUsbModule"
socat pty,raw,echo=0,link="$dir/ttyProgram" pty,raw,echo=0,link="$dir/ttyModule" </dev/null >/dev/null 2>>"$dir/socat.log" &
echo $! >>"$pidfile"
socat pty,raw,echo=0,link="$dir/ttyUsbProgram" pty,raw,echo=0,link="$dir/ttyUsbModule" </dev/null >/dev/null 2>>"$dir/socat.log" &
echo $! >>"$pidfile"
for i in $(seq 50); do
    [ -e "$dir/ttyModule" ] && [ -e "$dir/ttyUsbModule" ] && break
    sleep 0.1
done
[ -e "$dir/ttyModule" ] && [ -e "$dir/ttyUsbModule" ] || fail "socat made no ptys (see $dir/socat.log)"

mono "$exe" "$dir/ttyModule" "$dir/ttyUsbModule" --firmware "$dir/firmware.bin" "$@" </dev/null >"$dir/standin.log" 2>&1 &
pid=$!
echo $pid >>"$pidfile"
for i in $(seq 100); do
    grep -q '^ready' "$dir/standin.log" && break
    kill -0 $pid 2>/dev/null || { cat "$dir/standin.log" >&2; fail "stand-in exited"; }
    sleep 0.1
done
grep -q '^ready' "$dir/standin.log" || fail "stand-in not ready (see $dir/standin.log)"

echo "PORT=$dir/ttyProgram"
echo "USBDEV=$dir/ttyUsbProgram"
echo "LD_PRELOAD=$shim"
