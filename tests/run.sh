#!/usr/bin/env bash
# Runs the xunit tests under Mono inside Xvfb and prints "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all
# The SQL Server stand-in must run before the tests (they open screens against it).
if [ -f stubs/SqlServer/start.sh ]; then
  bash stubs/SqlServer/start.sh || { echo "SQL Server stand-in did not start"; echo "0 passed, 1 failed, 0 skipped"; exit 1; }
fi
xml=${ALLAREX_TESTS_XML:-$(mktemp --suffix=.xml)}
# The screens write their grid layouts under the working folder (settings LayoutPath, DizaynPath): run in a scratch one.
root=$(pwd)
work=$(mktemp -d)
( cd "$work" && timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "$root/tests/bin/Debug/net48/AllaRex.Tests.dll" -noshadow -noappdomain -xml "$xml" "$@" )
rc=$?
rm -rf "$work"
if [ ! -s "$xml" ]; then echo "the test run ended without results (rc $rc)"; echo "0 passed, 1 failed, 0 skipped"; exit 1; fi
total=$(grep -o 'total="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
errors=$(grep -o 'errors="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
skipped=$(grep -o 'skipped="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
echo "${total:-0} total"
echo "$(( ${total:-0} - ${failed:-0} - ${skipped:-0} )) passed, $(( ${failed:-0} + ${errors:-0} )) failed, ${skipped:-0} skipped"
exit $rc
