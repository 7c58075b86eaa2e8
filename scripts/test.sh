#!/usr/bin/env bash
# Installs what is missing, builds every project and runs the tests under Xvfb against the
# WelvoVio stand-in, in three rounds: stand-in running, stand-in given a wrong password, stand-in
# stopped. Each round starts from an empty data folder.
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/build.sh
root=$PWD
runner=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
total=0 failed=0 rc=0

round() { # trait selection, then "stand-in" and its password, if it is to run
  local select=$1 work stub="" out
  shift
  # The runner works in the tests' folder, where the program's relative web folders point.
  work=$root/tests/bin/Release/net48
  rm -rf "$work/data" && mkdir -p "$work/data/pictures" "$work/data/documents"
  if [ $# -gt 0 ]; then
    shift
    mono stubs/WelvoVio/bin/Release/net48/WelvoVioStub.exe "$work/data" "$@" > "$work/stub.log" 2>&1 &
    stub=$!
    until grep -q ready "$work/stub.log"; do kill -0 $stub && sleep 0.5; done
  fi
  out=$(xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" \
        "$work/RalveTia.Tests.dll" -parallel none -noshadow $select 2>&1) || rc=1
  echo "$out"
  [ -z "$stub" ] || kill "$stub"
  set -- $(echo "$out" | sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p')
  total=$((total + ${1:-0})) failed=$((failed + ${2:-1} + ${3:-0}))
}

round "-notrait Stand-in=WrongPassword -notrait Stand-in=Stopped" stand-in
round "-trait Stand-in=WrongPassword" stand-in another-password
round "-trait Stand-in=Stopped"
echo "$((total - failed)) passed, $failed failed"
exit $rc
