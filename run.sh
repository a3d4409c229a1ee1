#!/usr/bin/env bash
# Builds and starts the program under Xvfb, with its stand-ins beside it and a fresh copy of the
# shipped data folder as its Fappdata (ApplicationData\GFW\ = $XDG_CONFIG_HOME/GFW/ under Mono).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build 003_SightReaderMaster/src/SightReaderMaster.vbproj -nologo -v:q
data=$(mktemp -d)
cp -r 003_SightReaderMaster/appdata/. "$data"/
cd 003_SightReaderMaster/src/bin/Debug/net48
MONO_IOMAP=all XDG_CONFIG_HOME="$data" exec xvfb-run -a -s "-screen 0 1920x1200x24" mono SightReaderMaster.exe "$@"
