#!/usr/bin/env bash
# Builds and starts the program; where there is no display, on Xvfb :99.
set -e
cd "$(dirname "$0")"
dotnet build src -nologo -v q
bash stubs/printer.sh
if [ -z "$DISPLAY" ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:99
    sleep 1
fi
cd src/bin/Debug/net48
MONO_IOMAP=all exec mono TORBERO.exe
