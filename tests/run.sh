#!/bin/bash
# Builds the tests and runs them with xunit's console runner under Mono, one at a time, in a
# virtual display with a window manager (openbox: it minimizes and restores the main window).
# The servers must be running: bash stubs/services.sh
set -e
cd "$(dirname "$0")"
dotnet build PRIVOTIX.Tests.vbproj
LANG=zh_CN.UTF-8 xvfb-run -a sh -c 'openbox & sleep 1; mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe bin/Debug/net48/PRIVOTIX.Tests.dll -parallel none "$@"' sh "$@"
