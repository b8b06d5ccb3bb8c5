#!/bin/bash
# Stand-in for the support-ticket mail server: starts smtp_sink.py in the background and prints
# its pid. Usage: start.sh [PORT=2525] [FOLDER=/tmp/mails].
# Stop: kill <pid> (also in /tmp/smtp_sink.pid, /tmp/smtp_sink-PORT.pid for another port).
HERE="$(cd "$(dirname "$0")" && pwd)"
PORT="${1:-2525}"; FOLDER="${2:-/tmp/mails}"
PIDFILE=/tmp/smtp_sink.pid; [ "$PORT" = 2525 ] || PIDFILE="/tmp/smtp_sink-$PORT.pid"
setsid python3 "$HERE/smtp_sink.py" "$PORT" "$FOLDER" </dev/null >"${PIDFILE%.pid}.log" 2>&1 &
echo $! >"$PIDFILE"
for i in $(seq 40); do
    (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null && break
    sleep 0.25
done
echo "SMTP sink stand-in on 127.0.0.1:$PORT, mails into $FOLDER" >&2
cat "$PIDFILE"
