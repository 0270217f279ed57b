#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, starts the services on a fresh company database,
# runs the tests under Xvfb in the Turkish culture, and stops what it started.
set -euo pipefail
cd "$(dirname "$0")/.."
root=$(pwd)
dotnet build tests/ValneFen.Tests/ValneFen.Tests.vbproj -c Release -nologo -v q
bash scripts/services.sh start --fresh
trap 'bash "$root/scripts/services.sh" stop' EXIT
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
cd tests/ValneFen.Tests/bin/Release/net48
set +e
LANG=tr_TR.UTF-8 MONO_IOMAP=all xvfb-run -a -s "-screen 0 1600x1000x24" mono "$runner" ValneFen.Tests.dll -noshadow 2>&1 | tee /tmp/valnefen-tests.log
status=${PIPESTATUS[0]}
set -e
# The runner's totals as a plain closing line.
grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*' /tmp/valnefen-tests.log | tail -1 |
  awk -F'[:,] *' '{ printf "%d passed, %d failed\n", $2 - $4 - $6, $4 + $6 }'
exit "$status"
