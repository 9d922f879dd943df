#!/usr/bin/env bash
# Builds the program and starts it under Mono (under Xvfb when there is no display).
set -e
cd "$(dirname "$0")"
dotnet build src/DrasaRex.vbproj -v q -nologo
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then
    exec mono src/bin/Debug/net48/DrasaRex.exe
else
    exec xvfb-run -a mono src/bin/Debug/net48/DrasaRex.exe
fi
