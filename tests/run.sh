#!/usr/bin/env bash
# Builds the program and its tests, starts the module stand-ins the tests talk to, runs every test
# under Xvfb and stops the stand-ins again.
set -u
cd "$(dirname "$0")/.."
gcc -shared -fPIC -o stubs/serial_shim.so stubs/serial_shim.c -ldl || exit 1
dotnet build tests/HMP300.Tests.vbproj -nologo -v q || exit 1
out=tests/bin/Debug/net48
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net472/* "$out"/
python3 stubs/module.py /tmp/ttyHMP300T 73=0 74=30 > /tmp/hmp300-test-module.log &
python3 stubs/module.py /tmp/ttyHMP300TU 73=0 74=30 > /tmp/hmp300-test-usb.log &
python3 stubs/module.py /tmp/ttyHMP300TS > /dev/null &
silent=$!
trap 'kill -9 $(jobs -p) 2>/dev/null' EXIT
sleep 1
kill -STOP $silent # a module that never answers
HMP300_USB=/tmp/ttyHMP300TU LD_PRELOAD="$PWD/stubs/serial_shim.so" MONO_IOMAP=all \
  xvfb-run -a -s "-screen 0 1400x900x24" mono "$out/xunit.console.exe" "$out/HMP300.Tests.dll" -parallel none -noshadow "$@" | tee /tmp/hmp300-tests.log
rc=${PIPESTATUS[0]}
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*' /tmp/hmp300-tests.log | tail -1)
total=$(echo "$summary" | sed 's/Total: \([0-9]*\).*/\1/'); errors=$(echo "$summary" | sed 's/.*Errors: \([0-9]*\).*/\1/'); failed=${summary##*Failed: }
echo "tests: $(( ${total:-0} - ${failed:-0} - ${errors:-0} )) passed, $(( ${failed:-0} + ${errors:-0} )) failed"
exit $rc
