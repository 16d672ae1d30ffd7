#!/bin/bash
# The README's test command: builds the programs, the stand-ins and the tests, starts the stand-ins
# and the servers (services.sh), and runs the tests with Mono under Xvfb. Ends with a line
# "N passed, N failed".
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly
bash stubs/serial-device.sh
bash services.sh
packages="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')"
# Mono now and then dies in its own native code (a corrupted heap, then a crash report that hangs)
# before the runner writes its results: such a run is stopped after 10 minutes and run once more.
# Mono opens the display once and closes it before the tests' first window opens it again; the X
# server's reset after its last client had left made that window now and then find no display, so
# it runs with -noreset.
for attempt in 1 2; do
    rm -f tests/bin/results.xml
    status=0
    MONO_IOMAP=all xvfb-run -a -s "-screen 0 1400x1000x24 -noreset" env LD_PRELOAD="$PWD/stubs/ptyshim/bin/ptyshim.so" \
        timeout -k 10 600 mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
        tests/bin/Debug/net48/Tests.exe -noshadow -xml tests/bin/results.xml || status=$?
    [ -s tests/bin/results.xml ] && break
    echo "The test runner ended without results (exit $status)."
done
passed=$(grep -o 'passed="[0-9]*"' tests/bin/results.xml | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' tests/bin/results.xml | head -1 | tr -dc 0-9)
echo "${passed:-0} passed, ${failed:-0} failed"
exit $status
