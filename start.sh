#!/usr/bin/env bash
# Builds and starts the program with its stand-ins; where there is no display, on Xvfb :99.
set -e
cd "$(dirname "$0")"
dotnet build src -nologo -v q
dotnet build stubs/UpdateServer -nologo -v q
bash stubs/printer.sh
# stubs/UpdateServer stands in for the update server, reached through http_proxy.
pgrep -f UpdateServer.exe >/dev/null || (mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe 8080 &)
export http_proxy=http://127.0.0.1:8080
if [ -z "$DISPLAY" ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:99
    sleep 1
fi
cd src/bin/Debug/net48
MONO_IOMAP=all exec mono TORBERO.exe
