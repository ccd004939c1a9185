#!/bin/bash
# The test command: builds the program and its tests and runs them on the serial link of stubs/, the
# tests playing the device. Run it under a display in a German culture:
#   LANG=de_DE.UTF-8 xvfb-run -a bash tests/run.sh
set -e
cd "$(dirname "$0")/.."
dotnet build tests --nologo -v q
. stubs/link.sh
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/LRD3Parametrierung13.Tests.dll -noappdomain -parallel none
