#!/usr/bin/env bash
# Builds and starts the program against the dallavan database (under Xvfb :99 when there is no display).
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  xdotool getdisplaygeometry >/dev/null 2>&1 || { rm -f /tmp/.X11-unix/X99 /tmp/.X99-lock; Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
fi
service mariadb status >/dev/null 2>&1 || service mariadb start >/dev/null
dotnet build DallaVan/src/DallaVan.vbproj -c Debug -nologo -v q -clp:ErrorsOnly
# The screens read and write amounts the Spanish way ("150,00€"): run in Spanish, as the tills do.
LANG=es_ES.UTF-8 mono DallaVan/src/bin/Debug/net48/DallaVan.exe
