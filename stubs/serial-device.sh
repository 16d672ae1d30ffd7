#!/bin/bash
# Starts the serial device stand-in (stubs/DeviceSim) twice, each on a socat pseudo-terminal pair:
# the programs open /dev/ttyUSB0 and /dev/ttyUSB1 (names Mono's SerialPort.GetPortNames lists),
# DeviceSim the far ends, /tmp/devsim-ttyUSB0 and /tmp/devsim-ttyUSB1. It also builds the pty shim
# that the programs need under LD_PRELOAD. Starts only what does not run yet.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
[ -f "$here/ptyshim/bin/ptyshim.so" ] || { mkdir -p "$here/ptyshim/bin"; gcc -shared -fPIC -O2 -o "$here/ptyshim/bin/ptyshim.so" "$here/ptyshim/ptyshim.c" -ldl; }
dotnet build -v q -nologo "$here/DeviceSim/DeviceSim.vbproj" >/dev/null
for port in ttyUSB0 ttyUSB1; do
    pgrep -f "DeviceSim.exe /tmp/devsim-$port" >/dev/null && continue
    pkill -f "link=/dev/$port" || true
    socat pty,raw,echo=0,link=/dev/$port pty,raw,echo=0,link=/tmp/devsim-$port >/tmp/socat-$port.log 2>&1 &
    for i in $(seq 50); do [ -e /tmp/devsim-$port ] && [ -e /dev/$port ] && break; sleep 0.1; done
    nohup mono "$here/DeviceSim/bin/Debug/net48/DeviceSim.exe" /tmp/devsim-$port >/tmp/devsim-$port.log 2>&1 &
done
sleep 1
