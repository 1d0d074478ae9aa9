#!/usr/bin/env bash
# Stand-in for the device on its serial cable: builds the device stand-in and the modem-line
# library, makes a pseudo-terminal pair with socat, links the program's end at $WL21_PORT
# (/dev/ttyUSB0 unless set) and connects the stand-in to the other end. Runs until stopped.
#   WL21_DEVICE_MEMORY  the stand-in's memory file (default stubs/DeviceStandIn/device-memory.txt)
#   Other arguments go to the stand-in (--code C1D, --version 103, --fw, --serial, --sim).
# The program must run with LD_PRELOAD=<this folder>/bin/ptymodem.so to open the port.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
port="${WL21_PORT:-/dev/ttyUSB0}"
memory="${WL21_DEVICE_MEMORY:-$here/DeviceStandIn/device-memory.txt}"
mkdir -p "$here/bin"
gcc -shared -fPIC -O2 -o "$here/bin/ptymodem.so" "$here/ptymodem.c" -ldl
dotnet build "$here/DeviceStandIn/DeviceStandIn.vbproj" -o "$here/bin/device" -nologo -v q >/dev/null
args=""
for a in "$@"; do args="$args $(printf %q "$a")"; done
exec socat PTY,link="$port",raw,echo=0 EXEC:"mono $here/bin/device/DeviceStandIn.exe --memory $memory$args"
