#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono in Xvfb
# against a fresh copy of the shipped data folder.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -nologo -v:q
data=$(mktemp -d)
cp -r SightReader_Master/appdata/. "$data"/
export XDG_CONFIG_HOME="$data" MONO_IOMAP=all LD_LIBRARY_PATH="$PWD/tests/bin/Debug/net48"
results="$data/results.xml"
# Xvfb picks a free display itself and is used only once a client has been answered on it: a test
# run whose first window could not reach the display would fail whole.
Xvfb -displayfd 3 -screen 0 1920x1200x24 -nolisten tcp -noreset 3>"$data/display" 2>"$data/xvfb.log" &
xvfb=$!
trap 'kill $xvfb 2>/dev/null || true' EXIT
for _ in $(seq 300); do
  [ -s "$data/display" ] && DISPLAY=":$(head -n1 "$data/display")" xdpyinfo >/dev/null 2>&1 && break
  sleep 0.1
done
export DISPLAY=":$(head -n1 "$data/display")"
xdpyinfo >/dev/null || { cat "$data/xvfb.log"; exit 1; }
# Mono may crash in GDI+ finalizers after the last test has run, so the results file, not the exit code, decides.
# HOME is the fresh folder too, so Mono's file dialogs start from a folder of their own each run: they
# deadlock on closing while they still make thumbnails of pictures in the folder they show.
HOME="$data" timeout 1200 mono "$HOME"/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe tests/bin/Debug/net48/Tests.dll -noshadow -parallel none -noappdomain -xml "$results" || true
python3 - "$results" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
total, failed, errors = (int(a.get(k)) for k in ("total", "failed", "errors"))
print(f"{total - failed - errors} passed, {failed + errors} failed")
sys.exit(0 if total and not failed and not errors else 1)
PY
