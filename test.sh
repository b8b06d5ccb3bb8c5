#!/usr/bin/env bash
# Builds every project and runs all tests (xunit under Mono), with the stand-ins the tests use.
# Installs with apt what is missing. Usage: ./test.sh
set -euo pipefail
cd "$(dirname "$0")"
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
# The service tests start the Sage 50 (MariaDB), FTP (vsftpd), mail (python3) and sync (curl) stand-ins.
command -v mariadbd >/dev/null || need+=(mariadb-server)
command -v vsftpd >/dev/null || need+=(vsftpd)
command -v python3 >/dev/null || need+=(python3)
command -v curl >/dev/null || need+=(curl)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi
export MONO_IOMAP=all
dotnet build Calrador.sln -v q -nologo -clp:ErrorsOnly
log=$(mktemp)
status=0
# The libraries' database tests run on their own SQL Server stand-in with a fresh database.
work=$(mktemp -d)
sqlpid=$(stubs/SqlServer/start.sh 14331 "$work/lib.db")
trap 'kill $sqlpid 2>/dev/null || true' EXIT
export CALRADOR_SQL="Data Source=127.0.0.1,14331;Initial Catalog=Ixsator;User ID=sa;Password=x"
# -m:1 runs the test projects one after another: the libraries' tests share that database, and
# two of them writing to it at once can wait out the stand-in's lock timeout.
xvfb-run -a dotnet test Calrador.sln --no-build -nologo -m:1 2>&1 | tee "$log" || status=1
passed=$(grep -oE 'Passed: +[0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE 'Failed: +[0-9]+' "$log" | awk '{s+=$2} END {print s+0}')
echo "$passed passed, $failed failed"
exit $status
