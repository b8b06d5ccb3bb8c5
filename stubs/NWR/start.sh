#!/bin/bash
# Stand-in for the NWR register server: builds and starts it in the background on
# http://127.0.0.1:PORT/ and waits until it listens. The NWR platform setting (Grundlagen 36,
# "Plattform") points the program there. Usage: start.sh [PORT=15090] [LOG=/tmp/nwr.log]
# Stop: kill "$(cat /tmp/nwr.pid)"
set -e
HERE="$(cd "$(dirname "$0")" && pwd)"
PORT="${1:-15090}"; LOG="${2:-/tmp/nwr.log}"
dotnet build "$HERE/NWR.csproj" -c Release -v q -nologo >/tmp/nwr.build.log
setsid dotnet "$HERE/bin/Release/net10.0/NWR.dll" "$PORT" </dev/null >"$LOG" 2>&1 &
echo $! >/tmp/nwr.pid
for i in $(seq 40); do
    curl -s -o /dev/null "http://127.0.0.1:$PORT/" && break
    sleep 0.25
done
echo "NWR stand-in on http://127.0.0.1:$PORT/ (pid $(cat /tmp/nwr.pid)), requests logged to $LOG"
