#!/usr/bin/env bash
# Builds every project and runs the tests under Mono.
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
# The forms need an X display: Xvfb :99, started unless it answers already.
export DISPLAY=:99
xdotool getdisplaygeometry >/dev/null 2>&1 || { rm -f /tmp/.X11-unix/X99 /tmp/.X99-lock; Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
dotnet build tests/DallaVan.Tests/DallaVan.Tests.vbproj -c Debug -o tests/bin -nologo -v q -clp:ErrorsOnly
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
rc=0
timeout 1500 mono "$runner" tests/bin/DallaVan.Tests.dll -parallel none -noshadow -xml tests/bin/resultados.xml || rc=$?
python3 -c 'import sys,xml.etree.ElementTree as E; a=E.parse(sys.argv[1]).getroot().find("assembly"); print(a.get("passed"), "passed,", int(a.get("failed"))+int(a.get("errors")), "failed")' tests/bin/resultados.xml || true
exit $rc
