#!/bin/bash
# Stand-in for the support-ticket mail server: starts smtp_sink.py in the background.
# Usage: start.sh [PORT=2525] [FOLDER=/tmp/mails]. Stop: kill "$(cat /tmp/smtp_sink.pid)"
HERE="$(cd "$(dirname "$0")" && pwd)"
PORT="${1:-2525}"; FOLDER="${2:-/tmp/mails}"
setsid python3 "$HERE/smtp_sink.py" "$PORT" "$FOLDER" </dev/null >/tmp/smtp_sink.log 2>&1 &
echo $! >/tmp/smtp_sink.pid
for i in $(seq 40); do
    (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null && break
    sleep 0.25
done
echo "SMTP sink stand-in on 127.0.0.1:$PORT (pid $(cat /tmp/smtp_sink.pid)), mails into $FOLDER"
