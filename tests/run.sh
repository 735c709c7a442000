#!/usr/bin/env bash
# Runs the xunit tests under Mono inside Xvfb and prints "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
export MONO_IOMAP=all
# Each run has its own SQL Server stand-in (port and data folder), created fresh from src/Database, so runs side by
# side do not share rows; ALLAREX_TEST_PORT picks the port. The tests and the program's settings are pointed at it.
root=$(pwd)
work=$(mktemp -d)
server=""
cups=""
cleanup() {
  # stop the stand-in and the CUPS server this run started (their command lines name this run's folders), then drop the folder
  if [ -n "$server" ] && grep -q "$work/data" "/proc/$server/cmdline" 2>/dev/null; then kill "$server"; fi
  if [ -n "$cups" ] && grep -q "$work/cups" "/proc/$cups/cmdline" 2>/dev/null; then kill "$cups"; wait "$cups"; fi
  rm -rf "$work"
}
trap cleanup EXIT
fail() { echo "$1"; echo "0 passed, 1 failed, 0 skipped"; exit 1; }
[ -f stubs/SqlServer/start.sh ] || fail "stubs/SqlServer/start.sh is missing"
port=${ALLAREX_TEST_PORT:-}
if [ -z "$port" ]; then
  for i in 1 2 3 4 5 6 7 8 9 10; do
    port=$(( 20000 + RANDOM % 20000 ))
    ss -ltnH "sport = :$port" 2>/dev/null | grep -q . || break
  done
fi
SQLSTANDIN_PORT=$port SQLSTANDIN_DATA="$work/data" bash stubs/SqlServer/start.sh || fail "SQL Server stand-in did not start on port $port"
server=$(ss -ltnpH "sport = :$port" 2>/dev/null | grep -o 'pid=[0-9]*' | head -1 | tr -dc 0-9)
# The program reads its settings (My.Settings: the connection) from the running exe's config, which under Mono is the
# runner's: the runner runs from a copy whose config is the tests' config naming this run's port.
cp -r "$(dirname "$runner")" "$work/runner"
sed "s/127\.0\.0\.1,[0-9]*/127.0.0.1,$port/" tests/bin/Debug/net48/AllaRex.Tests.dll.config > "$work/runner/xunit.console.exe.config"
export ALLAREX_SQL="127.0.0.1,$port"
# Printing: a CUPS server of this run's own (on a socket under $work/cups; Mono's printing finds it by CUPS_SERVER) with
# one printer, ZQYazici, whose backend tests/cups/zq writes each job (document, copies) to ALLAREX_BASKI.
c=$work/cups
mkdir -p "$c"/{bin/backend,out,spool,cache,state,tmp} && ln -s /usr/lib/cups/* "$c/bin/" 2>/dev/null
install -m 700 tests/cups/zq "$c/bin/backend/"
for f in cupsd.conf cups-files.conf; do sed "s|@|$c|g" "tests/cups/$f" > "$c/$f"; done
cupsd -f -c "$c/cupsd.conf" -s "$c/cups-files.conf" >/dev/null 2>&1 & cups=$!
export CUPS_SERVER=$c/cups.sock
for i in $(seq 50); do [ -S "$c/cups.sock" ] && break; sleep 0.1; done
lpadmin -p ZQYazici -E -v "zq:$c/out" && export ALLAREX_BASKI=$c/out || echo "CUPS server did not start: the printing tests will fail"
xml=${ALLAREX_TESTS_XML:-$work/results.xml}
# the screens write their layouts under the working folder ($work)
# Mono's dialogs keep their state (the file dialog's last folder) in $HOME/.mono: each run has a home of its own
mkdir -p "$work/home"
# the program's culture, as the README starts it (Mono reads LANG; LC_ALL would come first)
( cd "$work" && unset LC_ALL && HOME="$work/home" LANG=tr_TR.UTF-8 timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$work/runner/xunit.console.exe" "$root/tests/bin/Debug/net48/AllaRex.Tests.dll" -noshadow -noappdomain -xml "$xml" "$@" )
rc=$?
[ -s "$xml" ] || fail "the test run ended without results (rc $rc)"
total=$(grep -o 'total="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
errors=$(grep -o 'errors="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
skipped=$(grep -o 'skipped="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)
echo "${total:-0} total"
echo "$(( ${total:-0} - ${failed:-0} - ${skipped:-0} )) passed, $(( ${failed:-0} + ${errors:-0} )) failed, ${skipped:-0} skipped"
exit $rc
