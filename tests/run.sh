#!/usr/bin/env bash
# Runs the xunit tests under Mono inside Xvfb and prints "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/AllaRex.Tests.dll -noshadow -xml /tmp/allarex-tests.xml "$@"
rc=$?
total=$(grep -o 'total="[0-9]*"' /tmp/allarex-tests.xml | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' /tmp/allarex-tests.xml | head -1 | tr -dc 0-9)
errors=$(grep -o 'errors="[0-9]*"' /tmp/allarex-tests.xml | head -1 | tr -dc 0-9)
skipped=$(grep -o 'skipped="[0-9]*"' /tmp/allarex-tests.xml | head -1 | tr -dc 0-9)
echo "${total:-0} total"
echo "$(( ${total:-0} - ${failed:-0} - ${skipped:-0} )) passed, $(( ${failed:-0} + ${errors:-0} )) failed, ${skipped:-0} skipped"
exit $rc
