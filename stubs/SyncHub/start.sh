#!/bin/bash
# Stand-in for the sync back end (SignalR hub "DataHub"): builds and starts SyncHub in the
# background on http://127.0.0.1:PORT/ (the program's sync address setting points there) and
# prints its pid. Usage: start.sh [PORT=15080] [OUTFILE=/tmp/synchub.out]; each SendWaffen /
# SendAdressen call arrives as one JSON line in OUTFILE.
# Stop: kill <pid> (also in /tmp/synchub.pid, /tmp/synchub-PORT.pid for another port).
set -e
HERE="$(cd "$(dirname "$0")" && pwd)"
PORT="${1:-15080}"; OUT="${2:-/tmp/synchub.out}"
PIDFILE=/tmp/synchub.pid; [ "$PORT" = 15080 ] || PIDFILE="/tmp/synchub-$PORT.pid"
LOG="${PIDFILE%.pid}.log"
dotnet build "$HERE/SyncHub.csproj" -c Release -v q -nologo >"${PIDFILE%.pid}.build.log"
setsid dotnet "$HERE/bin/Release/net10.0/SyncHub.dll" "$PORT" "$OUT" </dev/null >"$LOG" 2>&1 &
echo $! >"$PIDFILE"
for i in $(seq 40); do
    curl -s -o /dev/null "http://127.0.0.1:$PORT/signalr/ping" && break
    sleep 0.25
done
echo "SyncHub stand-in on http://127.0.0.1:$PORT/, calls to $OUT" >&2
cat "$PIDFILE"
