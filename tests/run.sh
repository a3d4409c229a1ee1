#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono in Xvfb
# against a fresh copy of the shipped data folder.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -nologo -v:q
data=$(mktemp -d)
cp -r 003_SightReaderMaster/appdata/. "$data"/
export XDG_CONFIG_HOME="$data" MONO_IOMAP=all LD_LIBRARY_PATH="$PWD/tests/bin/Debug/net48"
xvfb-run -a -s "-screen 0 1920x1200x24" mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe tests/bin/Debug/net48/Tests.dll -noshadow -parallel none
