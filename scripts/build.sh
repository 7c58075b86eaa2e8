#!/usr/bin/env bash
# Installs what is missing (Mono and Xvfb from Debian's packages; needs root) and builds the
# program, the WelvoVio stand-in and the tests.
set -euo pipefail
cd "$(dirname "$0")/.."
pkgs="mono-devel libmono-system-servicemodel4.0a-cil libmono-system-web-services4.0-cil
      libmono-system-windows-forms4.0-cil xvfb xauth"
if ! dpkg -s $pkgs >/dev/null 2>&1; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $pkgs >/dev/null
fi
for proj in src stubs/WelvoVio tests; do
  dotnet build "$proj" -c Release -nologo -v quiet
done
