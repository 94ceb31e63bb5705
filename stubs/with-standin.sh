#!/usr/bin/env bash
# Runs a command beside the SQL Server stand-in (stubs/SqlServerStandIn, a stand-in for SQL Server
# Express: TDS to SQLite). The stand-in gets a fresh data folder, or the one named by --data, which
# keeps its rows from run to run; it stops when the command ends.
#   bash stubs/with-standin.sh [--data DIR] COMMAND [ARGS...]
set -euo pipefail
top=$(cd "$(dirname "$0")/.." && pwd)
data=""
if [ "${1:-}" = "--data" ]; then data=$2; shift 2; fi
[ -n "$data" ] || data=$(mktemp -d)
port=${STANDIN_PORT:-14330}
dotnet build -nologo -v q -c Release "$top/stubs/SqlServerStandIn" >/dev/null
dotnet "$top/stubs/SqlServerStandIn/bin/Release/net10.0/SqlServerStandIn.dll" "$port" "$data" "$top/CALDAVIO/sql/CALDAVIO.sql" &
standin=$!
trap 'kill $standin 2>/dev/null || true' EXIT
for _ in $(seq 1 100); do
  (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break
  kill -0 $standin 2>/dev/null || { echo "the SQL Server stand-in did not start" >&2; exit 1; }
  sleep 0.2
done
# Paths with backslashes (the program's config.txt) and the culture the program writes dates in.
export MONO_IOMAP=all LANG=en_US.UTF-8
"$@"
