#!/usr/bin/env bash
# Starts the doser stand-in behind a pseudo-terminal, so the program can open it as a serial port.
# Usage: stubs/doser.sh            build if needed, print the port path, run socat in the foreground
#        stubs/doser.sh --build    only build the shim and the doser
# Environment: DOSER_PORT  the pty link to create (default ${TMPDIR:-/tmp}/doser-pty)
#              DOSER_STATE the doser's state folder (default $DOSER_PORT.state)
# Mono's SerialPort needs the shim on a pty: LD_PRELOAD=<repo>/stubs/bin/ptyshim.so mono ...
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
shim="$here/bin/ptyshim.so"
exe="$here/doser/bin/Debug/net48/Doser.exe"

if [ ! -f "$shim" ] || [ "$here/ptyshim.c" -nt "$shim" ]; then
    mkdir -p "$here/bin"
    gcc -shared -fPIC -O2 -Wall -o "$shim" "$here/ptyshim.c" -ldl
fi
if [ ! -f "$exe" ] || [ -n "$(find "$here/doser" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$exe")" ]; then
    dotnet build "$here/doser/Doser.vbproj" -v q -nologo >&2
fi
if [ "${1:-}" = "--build" ]; then
    exit 0
fi

export DOSER_PORT="${DOSER_PORT:-${TMPDIR:-/tmp}/doser-pty}"
echo "$DOSER_PORT"
# PTY side: rawer = cfmakeraw-like, no echo, no line discipline processing (0x1A, 0x15, 0x04
# pass as data). EXEC side: a socket pair, no pty, so no buffering or CR/LF translation.
exec socat PTY,link="$DOSER_PORT",rawer,echo=0 EXEC:"mono $exe"
