#!/bin/bash
# Starts the monitor with the stand-in unit (stubs/device) on COM3: socat gives the unit a
# pseudo-terminal linked as COM3 in the folder the monitor runs in. The unit stops when the window
# closes. Arguments: the unit's X and Y bits, MSB first, for example 00000101 00100011.
set -euo pipefail
root="$(cd "$(dirname "$0")/../.." && pwd)"
dotnet build "$root/stubs/device" -nologo -v q
dotnet build "$root/src" -nologo -v q
mkdir -p "$root/stubs/serial/bin/run"
cd "$root/stubs/serial/bin/run"
socat pty,link=COM3,raw,echo=0 EXEC:"mono $root/stubs/device/bin/Debug/net48/Device.exe${1:+ $1}${2:+ $2}" &
unit=$!
trap 'kill $unit' EXIT
while [ ! -e COM3 ]; do sleep 0.1; done
"$root/stubs/serial/preload.sh" mono "$root/src/bin/Debug/net48/DipPidex1.exe"
