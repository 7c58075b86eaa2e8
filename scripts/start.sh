#!/usr/bin/env bash
# Starts the WelvoVio stand-in, then RalveTia (on $DISPLAY, else under xvfb-run); the stand-in
# stops when the program ends. Both keep their data in ./data.
set -euo pipefail
cd "$(dirname "$0")/.."
[ -f src/bin/Release/net48/RalveTia.exe ] || bash scripts/build.sh
mono stubs/WelvoVio/bin/Release/net48/WelvoVioStub.exe > stub.log 2>&1 &
stub=$!
trap 'kill $stub' EXIT
until grep -q ready stub.log; do kill -0 $stub && sleep 0.5; done
if [ -n "${DISPLAY:-}" ]; then
  mono src/bin/Release/net48/RalveTia.exe
else
  xvfb-run -a -s "-screen 0 1024x768x24" mono src/bin/Release/net48/RalveTia.exe
fi
