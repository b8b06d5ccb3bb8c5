#!/usr/bin/env bash
# Stand-in for Microsoft SQL Server: builds the TDS server if needed, starts it in the background on
# 127.0.0.1, waits until it listens and prints its pid (stop it with: kill <pid>).
# Usage: stubs/SqlServer/start.sh [port, default 14330] [database file, default stubs/SqlServer/data/Ixsator.db]
# A new database file gets the program's empty database (003's Ixsator.sql, in place of Ixsator.mdf).
# SQLSTANDIN_VERBOSE=1 logs every statement to the log file beside the database file.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
port="${1:-14330}"
db="${2:-$here/data/Ixsator.db}"
exe="$here/bin/Release/net10.0/SqlServerStandIn"
if [ ! -x "$exe" ] || [ -n "$(find "$here" -maxdepth 1 -newer "$exe" \( -name '*.cs' -o -name '*.csproj' \))" ]; then
  dotnet build "$here/SqlServer.csproj" -c Release -nologo -v quiet >&2
fi
mkdir -p "$(dirname "$db")"
log="${db%.*}.log"
args=("$port" "$db" "$here/../../003_CalradorSageIxsaTorBasic20/src/Ixsator.sql")
[ "${SQLSTANDIN_VERBOSE:-}" = "1" ] && args+=("-v")
nohup "$exe" "${args[@]}" >"$log" 2>&1 &
pid=$!
for _ in $(seq 1 150); do
  if (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then echo "$pid"; exit 0; fi
  if ! kill -0 "$pid" 2>/dev/null; then cat "$log" >&2; echo "SQL Server stand-in did not start" >&2; exit 1; fi
  sleep 0.2
done
kill "$pid"
echo "SQL Server stand-in did not listen on port $port" >&2
exit 1
