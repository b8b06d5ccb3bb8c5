#!/usr/bin/env bash
# Stand-in for the NWR register server: builds it if needed, starts it in the background on
# http://127.0.0.1:PORT/, waits until it listens and prints its pid, which it also writes to
# /tmp/nwr.pid (stop it with: kill <pid>).
# The NWR platform setting (Grundlagen 36, "Plattform") points the program there.
# Usage: stubs/NWR/start.sh [port, default 15090] [log file, default ${TMPDIR:-/tmp}/nwr-PORT.log]
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
port="${1:-15090}"
log="${2:-${TMPDIR:-/tmp}/nwr-$port.log}"
dll="$here/bin/Release/net10.0/NWR.dll"
if [ ! -f "$dll" ] || [ -n "$(find "$here" -maxdepth 1 -newer "$dll" \( -name '*.cs' -o -name '*.csproj' \))" ]; then
  dotnet build "$here/NWR.csproj" -c Release -nologo -v quiet >&2
fi
mkdir -p "$(dirname "$log")"
nohup dotnet "$dll" "$port" >"$log" 2>&1 &
pid=$!
echo "$pid" >/tmp/nwr.pid
for _ in $(seq 1 150); do
  if (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then echo "$pid"; exit 0; fi
  if ! kill -0 "$pid" 2>/dev/null; then cat "$log" >&2; echo "NWR stand-in did not start" >&2; exit 1; fi
  sleep 0.2
done
kill "$pid"
echo "NWR stand-in did not listen on port $port" >&2
exit 1
