#!/usr/bin/env bash
# Builds every project and runs the tests under Mono (with an X display: Xvfb :99 when none).
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  [ -e /tmp/.X11-unix/X99 ] || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
fi
dotnet build tests/DallaVan.Tests/DallaVan.Tests.vbproj -c Debug -o tests/bin 2>&1 | grep -E "error|Build succeeded|FAILED" | sort -u
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
timeout 1500 mono "$runner" tests/bin/DallaVan.Tests.dll -parallel none -noshadow
