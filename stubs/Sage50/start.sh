#!/bin/bash
# Stand-in for the Sage 50 database server (MySQL): starts a private MariaDB instance on
# 127.0.0.1 and loads schema.sql (the tables clsS50Anbindung reads), emptying them; prints the pid.
# Usage: start.sh [PORT=13306] [DATADIR=/tmp/sage50-mariadb]; database/user/password from S50_DB,
# S50_USER, S50_PASS. Stop: kill <pid> (also in DATADIR/mariadb.pid)
set -e
HERE="$(cd "$(dirname "$0")" && pwd)"
PORT="${1:-13306}"; DATA="${2:-/tmp/sage50-mariadb}"
DB="${S50_DB:-sage50}"; DBUSER="${S50_USER:-sage50}"; DBPASS="${S50_PASS:-sage50}"
SOCK="$DATA/mariadb.sock"
mkdir -p "$DATA"
if [ ! -d "$DATA/mysql" ]; then
    mariadb-install-db --no-defaults --user="$(id -un)" --datadir="$DATA" --skip-test-db \
        --auth-root-authentication-method=normal --lower-case-table-names=1 >"$DATA/install.log" 2>&1
fi
if ! mariadb-admin --no-defaults --socket="$SOCK" -uroot ping >/dev/null 2>&1; then
    setsid mariadbd --no-defaults --user="$(id -un)" --datadir="$DATA" --socket="$SOCK" \
        --pid-file="$DATA/mariadb.pid" --port="$PORT" --bind-address=127.0.0.1 --skip-name-resolve \
        --lower-case-table-names=1 --log-error="$DATA/error.log" </dev/null >/dev/null 2>&1 &
    for i in $(seq 60); do
        mariadb-admin --no-defaults --socket="$SOCK" -uroot ping >/dev/null 2>&1 && break
        sleep 0.5
    done
fi
mariadb --no-defaults --socket="$SOCK" -uroot <<SQL
CREATE DATABASE IF NOT EXISTS \`$DB\`;
CREATE USER IF NOT EXISTS '$DBUSER'@'%' IDENTIFIED BY '$DBPASS';
GRANT ALL ON \`$DB\`.* TO '$DBUSER'@'%';
SQL
mariadb --no-defaults --socket="$SOCK" -uroot "$DB" <"$HERE/schema.sql"
echo "Sage 50 stand-in: MariaDB on 127.0.0.1:$PORT database=$DB user=$DBUSER" >&2
cat "$DATA/mariadb.pid"
