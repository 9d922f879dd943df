#!/usr/bin/env bash
# Builds the program, starts the doser stand-in behind a pseudo-terminal and then the program
# under Mono (under Xvfb when there is no display). Type the port path it prints into the COM
# port box and press Connect.
set -e
cd "$(dirname "$0")"
dotnet build src/DrasaRex.vbproj -v q -nologo
bash stubs/doser.sh --build
export DOSER_PORT="${DOSER_PORT:-${TMPDIR:-/tmp}/doser-pty}"
bash stubs/doser.sh > /dev/null &
doser=$!
trap 'kill $doser 2>/dev/null' EXIT
echo "Doser stand-in on $DOSER_PORT"
export MONO_IOMAP=all
export PATH="$PWD/stubs:$PATH"
export LD_PRELOAD="$PWD/stubs/bin/ptyshim.so"
# Mono 6.8's default nursery crashes the garbage collector after a firmware upload or a backup.
export MONO_GC_PARAMS="${MONO_GC_PARAMS:-nursery-size=256m}"
if [ -n "$DISPLAY" ]; then
    mono src/bin/Debug/net48/DrasaRex.exe
else
    xvfb-run -a mono src/bin/Debug/net48/DrasaRex.exe
fi
