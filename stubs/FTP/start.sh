#!/bin/bash
# Stand-in for the VDB FTP server (frmVDBSchnittstelle uploads to My.Settings.VDB_FTPServer):
# a private vsftpd instance on 127.0.0.1 that takes anonymous uploads (passive mode) into
# FOLDER/upload, i.e. ftp://127.0.0.1:PORT/upload (vsftpd refuses a writable anonymous root).
# Log in as "anonymous" (any password). Runs as root (vsftpd drops to user ftp for uploads).
# Usage: start.sh [PORT=2121] [FOLDER=/tmp/ftp-upload]; prints the pid.
# Stop: kill <pid> (also in /tmp/vsftpd-stub/vsftpd.pid, /tmp/vsftpd-stub-PORT/ for another port)
set -e
PORT="${1:-2121}"; FOLDER="${2:-/tmp/ftp-upload}"
STATE=/tmp/vsftpd-stub; [ "$PORT" = 2121 ] || STATE="/tmp/vsftpd-stub-$PORT"
mkdir -p "$STATE/empty" "$FOLDER/upload"
chmod 755 "$STATE/empty" "$FOLDER"; chmod 777 "$FOLDER/upload"
cat >"$STATE/vsftpd.conf" <<CONF
listen=YES
listen_address=127.0.0.1
listen_port=$PORT
background=NO
anonymous_enable=YES
no_anon_password=YES
local_enable=NO
write_enable=YES
anon_upload_enable=YES
anon_other_write_enable=YES
anon_umask=022
anon_root=$FOLDER
pasv_enable=YES
pasv_address=127.0.0.1
pasv_min_port=${PASV_MIN:-30000}
pasv_max_port=${PASV_MAX:-30099}
secure_chroot_dir=$STATE/empty
seccomp_sandbox=NO
isolate=NO
isolate_network=NO
xferlog_enable=YES
vsftpd_log_file=$STATE/vsftpd.log
CONF
setsid vsftpd "$STATE/vsftpd.conf" </dev/null >"$STATE/stdout.log" 2>&1 &
echo $! >"$STATE/vsftpd.pid"
for i in $(seq 40); do
    (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null && break
    sleep 0.25
done
echo "FTP stand-in (vsftpd) on ftp://127.0.0.1:$PORT/, uploads into $FOLDER/upload" >&2
cat "$STATE/vsftpd.pid"
