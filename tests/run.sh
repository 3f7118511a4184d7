#!/bin/bash
# The test command: installs what is missing (once), builds, and runs the tests under Mono
# on their own Xvfb display with a German culture.
set -e
cd "$(dirname "$0")/.."
need=$(for p in mono-complete libgdiplus xvfb xauth fonts-liberation; do dpkg -s $p >/dev/null 2>&1 || echo $p; done)
if [ -n "$need" ]; then apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y $need; fi
dotnet build tests -c Release
packages=$(dotnet nuget locals global-packages -l | cut -d' ' -f2)
LANG=de_DE.UTF-8 xvfb-run -a mono "$packages"xunit.runner.console/2.9.3/tools/net472/xunit.console.exe tests/bin/Release/net48/Biorhythmus.Tests.dll -parallel none
