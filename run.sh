#!/usr/bin/env bash
# Builds and starts the program under Xvfb, with its stand-ins beside it and a fresh copy of the
# shipped data folder as its Fappdata (ApplicationData\GFW\ = $XDG_CONFIG_HOME/GFW/ under Mono).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build SightReader_Master/src/SightReaderMaster.vbproj -nologo -v:q
data=$(mktemp -d)
cp -r SightReader_Master/appdata/. "$data"/
cd SightReader_Master/src/bin/Debug/net48
MONO_IOMAP=all XDG_CONFIG_HOME="$data" exec xvfb-run -a -s "-screen 0 1920x1200x24" mono SightReaderMaster.exe "$@"
