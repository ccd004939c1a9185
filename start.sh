#!/bin/bash
# Starts the program on this machine: builds it and the stand-ins of stubs/, then runs it on the
# serial link with the LRD/N stand-in sending the readings given, e.g. ./start.sh 2025 30 5000 @E1
set -e
cd "$(dirname "$0")"
dotnet build src --nologo -v q
dotnet build stubs/LRD3Device --nologo -v q
. stubs/link.sh
mono stubs/LRD3Device/bin/Debug/net48/LRD3Device.exe "$LRD3_DEVICE_PORT" "$@" &
DEVICE=$!
trap 'kill $DEVICE $LINK; wait || true' EXIT
export LANG=de_DE.UTF-8
if [ -n "$DISPLAY" ]; then
    mono src/bin/Debug/net48/LRD3Parametrierung13.exe
else
    xvfb-run -a mono src/bin/Debug/net48/LRD3Parametrierung13.exe
fi
