#!/bin/bash
# Builds the stand-in for a serial port's modem lines (pty-modem-lines.c) and runs the given
# command with it loaded through LD_PRELOAD.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
mkdir -p "$here/bin"
gcc -shared -fPIC -O2 -o "$here/bin/pty-modem-lines.so" "$here/pty-modem-lines.c" -ldl
LD_PRELOAD="$here/bin/pty-modem-lines.so" exec "$@"
