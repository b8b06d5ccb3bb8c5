#!/usr/bin/env bash
# Starts the program (003_CalradorSageIxsaTorBasic20) under Mono: builds it if needed, starts the
# stand-ins (SQL Server on 127.0.0.1:14330 with stubs/SqlServer/data/Ixsator.db; NWR, SyncHub,
# Sage 50 MariaDB, SMTP sink and FTP where their tools are installed), starts Xvfb when there is
# no DISPLAY, and stops the stand-ins again when the program exits. Usage: ./start.sh
set -euo pipefail
cd "$(dirname "$0")"
out=003_CalradorSageIxsaTorBasic20/src/bin/Debug/net48
exe=CalradorSageIxsaTorBasic20.exe
if [ ! -f "$out/$exe" ] || [ -n "$(find 00*/src stubs/DevExpress stubs/LicenseManager -newer "$out/$exe" -type f \
    \( -name '*.vb' -o -name '*.cs' -o -name '*.resx' -o -name '*proj' -o -name '*.config' -o -name '*.xml' \) \
    -not -path '*/bin/*' -not -path '*/obj/*' -print -quit)" ]; then
  dotnet build 003_CalradorSageIxsaTorBasic20/src/CalradorSageIxsaTorBasic20.vbproj -v q -nologo -clp:ErrorsOnly
fi

pids=()
stop() { for p in "${pids[@]}"; do kill "$p" 2>/dev/null || true; done; }
trap stop EXIT
pids+=("$(stubs/SqlServer/start.sh 14330)")
# The other stand-ins are optional: one that cannot start leaves only its job without a server;
# one already listening on its port is used as it is (and not stopped here).
optional() { # name, port, start command... (each prints its pid last)
  local name=$1 port=$2 pid; shift 2
  if (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then return; fi
  pid=$("$@" 2>/dev/null | tail -n 1) || true
  if [[ "$pid" =~ ^[0-9]+$ ]]; then pids+=("$pid"); else echo "start.sh: $name stand-in not started" >&2; fi
}
optional NWR 15090 stubs/NWR/start.sh
optional SyncHub 15080 stubs/SyncHub/start.sh
optional Mail 2525 stubs/Mail/start.sh
if command -v mariadbd >/dev/null; then optional "Sage 50" 13306 stubs/Sage50/start.sh; fi
if command -v vsftpd >/dev/null; then optional FTP 2121 stubs/FTP/start.sh; fi

# The program is German: its dates are written and read as dd.MM.yyyy in the current culture.
run=(env LANG=de_DE.UTF-8 LC_ALL=de_DE.UTF-8 MONO_IOMAP=all mono "$exe")
cd "$out"
if [ -z "${DISPLAY:-}" ]; then
  xvfb-run -a -s "-screen 0 1600x1200x24" "${run[@]}"
else
  "${run[@]}"
fi
