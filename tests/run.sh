#!/usr/bin/env bash
# Builds the program and its tests and runs the tests under Mono, with a display from Xvfb and the
# local servers of stubs/servers.sh. Settings start fresh in a HOME of their own.
set -euo pipefail
cd "$(dirname "$0")/.."
bash stubs/servers.sh
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:99
    for _ in $(seq 50); do [ -e /tmp/.X11-unix/X99 ] && break; sleep 0.1; done
fi
dotnet build tests -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
resultados=$(mktemp -d)
export MONO_IOMAP=all HOME="$resultados"
mono "$runner" tests/bin/Debug/net48/CyveMex.Tests.dll -noshadow -xml "$resultados/xunit.xml" || estado=$?
/usr/bin/python3 -c 'import sys, xml.etree.ElementTree as t; a = t.parse(sys.argv[1]).getroot().find("assembly"); print(a.get("passed") + " passed, " + a.get("failed") + " failed")' "$resultados/xunit.xml"
exit "${estado:-0}"
