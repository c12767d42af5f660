#!/usr/bin/env bash
# Starts the program against the module stand-ins (stubs/): one on the serial line /tmp/ttyHMP300,
# one behind the USB stand-in on /tmp/ttyHMP300USB. Pick /tmp/ttyHMP300 (type it, then Enter) or
# USB in the port box.
set -e
cd "$(dirname "$0")"
gcc -shared -fPIC -o stubs/serial_shim.so stubs/serial_shim.c -ldl
dotnet build src/HMP300.vbproj -nologo -v q
# A plausible module: model code 0, firmware level 30, live harmonics, and a configuration that
# differs from the program's defaults (rated 410 V, 60 Hz, CT 600/5, rated current 800 A).
regs="73=0 74=30 63=31 64=28 65=35 66=52 67=47 68=60"
for i in $(seq 90 179); do regs="$regs $i=$(( (i * 37) % 120 ))"; done
block() { local a=$1; shift; for v in "$@"; do regs="$regs $a=$v"; a=$((a + 1)); done; }
block 1000 0 410 0 100 100 1 115 3 1 120 2 1 84 3 1 80 2 0 0 60 90 0 5 2 0 3 2
block 1200 600 800 276 200 0 1 110 0 100 36 1 114 0 20 36 1 110 3 1 114 2 1 20 3 1 30 2 1 100 0 30 36 0 0 5 2 0 3 2 5
block 1245 1 100 5 0 105 3 0 110 2
block 1100 600 1 1100 3 1 1140 2 1 840 3 1 800 2 90 60 0
block 1300 0 1 0 318 0 50 0 0 60 0 2 0
python3 stubs/module.py /tmp/ttyHMP300 $regs > /tmp/hmp300-module.log &
python3 stubs/module.py /tmp/ttyHMP300USB $regs > /tmp/hmp300-usb.log &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
sleep 1
HMP300_USB=/tmp/ttyHMP300USB LD_PRELOAD="$PWD/stubs/serial_shim.so" MONO_IOMAP=all mono src/bin/Debug/net48/HMP300.exe
