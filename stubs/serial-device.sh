#!/bin/bash
# Starts the serial device stand-in (stubs/DeviceSim) on a socat pseudo-terminal pair: the programs
# open /dev/ttyUSB0 (a name Mono's SerialPort.GetPortNames lists), DeviceSim the far end. It also
# builds the pty shim that the programs need under LD_PRELOAD. Does nothing when it already runs.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
[ -f "$here/ptyshim/bin/ptyshim.so" ] || { mkdir -p "$here/ptyshim/bin"; gcc -shared -fPIC -O2 -o "$here/ptyshim/bin/ptyshim.so" "$here/ptyshim/ptyshim.c" -ldl; }
pgrep -f "DeviceSim.exe /tmp/devsim-pty" >/dev/null && exit 0
dotnet build -v q -nologo "$here/DeviceSim/DeviceSim.vbproj" >/dev/null
pkill -f "link=/dev/ttyUSB0" || true
socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=/tmp/devsim-pty >/tmp/socat.log 2>&1 &
for i in $(seq 50); do [ -e /tmp/devsim-pty ] && [ -e /dev/ttyUSB0 ] && break; sleep 0.1; done
nohup mono "$here/DeviceSim/bin/Debug/net48/DeviceSim.exe" /tmp/devsim-pty >/tmp/devsim.log 2>&1 &
sleep 1
