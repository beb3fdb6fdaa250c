#!/usr/bin/env bash
# Builds every part and runs all tests: xunit 2's console runner under Mono, on an Xvfb display.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build HAT600P.sln -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: *//')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
gcc -shared -fPIC -O2 -o bin/Debug/modemshim.so stubs/modemshim.c -ldl
set +e
# Mono now and then aborts in native code (SIGABRT) while windows close; a run that ends without
# the runner's summary is run once more.
for try in 1 2; do
  MONO_IOMAP=all LD_PRELOAD="$PWD/bin/Debug/modemshim.so" timeout 480 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" bin/Debug/HAT600P.Tests.dll -noshadow | tee /tmp/hat600p-tests.log
  code=${PIPESTATUS[0]}
  grep -q "TEST EXECUTION SUMMARY" /tmp/hat600p-tests.log && break
  pkill -f stubs/device.py
  echo "the test run ended without a summary (exit $code); running it again"
done
set -e
total=$(grep -o 'Total: [0-9]*' /tmp/hat600p-tests.log | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE '(Failed|Errors): [0-9]*' /tmp/hat600p-tests.log | awk '{s+=$2} END {print s+0}')
echo "tests: $((total - failed)) passed, $failed failed"
[ "$total" -gt 0 ] || exit 1
exit "$code"
