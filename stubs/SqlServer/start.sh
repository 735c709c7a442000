#!/bin/sh
# Stand-in for SQL Server: starts the TDS server (stubs/SqlServer) in the background unless the port already answers.
HERE=$(cd "$(dirname "$0")" && pwd)
ROOT=$(cd "$HERE/../.." && pwd)
PORT=${SQLSTANDIN_PORT:-14333}
DATA=${SQLSTANDIN_DATA:-$ROOT/data}
EXE="$HERE/bin/Debug/net48/SqlServer.exe"
answers() { (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; }
if command -v bash >/dev/null 2>&1; then answers() { bash -c "exec 3<>/dev/tcp/127.0.0.1/$PORT" 2>/dev/null; }; fi
answers && exit 0
[ -f "$EXE" ] || dotnet build "$HERE/SqlServer.vbproj" -nologo -v q >/dev/null || exit 1
mkdir -p "$DATA"
nohup mono "$EXE" "$PORT" "$DATA" ERPMASTER >>"$DATA/server.log" 2>&1 &
i=0
while [ $i -lt 40 ]; do
  answers && exit 0
  sleep 0.5; i=$((i+1))
done
echo "SQL Server stand-in did not answer on port $PORT (see $DATA/server.log)" >&2
exit 1
