#!/bin/bash
# Starts the module stand-in (stubs/) and the program against it; Xvfb only when there is no DISPLAY.
# Extra arguments go to the stand-in, e.g. ./start.sh --password 123 --addr 1,2
cd "$(dirname "$0")" || exit 1
export DOTNET_NOLOGO=1 DOTNET_CLI_TELEMETRY_OPTOUT=1
dotnet build 002_HPE1008/src/HPE1008.vbproj -nologo -v q || exit 1
eval "$(stubs/start-standin.sh "$@" | grep -E '^(PORT|USBDEV|LD_PRELOAD)=')" || exit 1
echo "serial port: $PORT    USB device: $USBDEV    stand-in files: ${HPE_DIR:-/tmp/hpe100}"
if [ -z "$DISPLAY" ]; then
    Xvfb :95 -screen 0 1600x1000x24 >/dev/null 2>&1 &
    export DISPLAY=:95
    sleep 1
fi
LD_PRELOAD=$LD_PRELOAD MONO_IOMAP=all mono 002_HPE1008/src/bin/Debug/net48/HPE1008.exe
stubs/start-standin.sh stop
