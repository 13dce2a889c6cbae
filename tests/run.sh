#!/usr/bin/env bash
# Builds the program and its tests, then runs them under Xvfb with xunit's console runner.
set -e
cd "$(dirname "$0")/.."
bash prepare.sh
dotnet build tests/ZalviRel.Tests -c Release -v quiet -nologo
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
cd tests/ZalviRel.Tests/bin/Release/net48
MONO_IOMAP=all xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" ZalviRel.Tests.dll -parallel none
