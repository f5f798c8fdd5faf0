#!/usr/bin/env bash
# Starts the web program on the desktop: MariaDB (schema and seed loaded when new), the SIGE3 (port 8036) and SMTP
# (port 2525) stand-ins on 127.0.0.1, then the desktop host on the X display given in $DISPLAY: the logon form, then
# the main form. Stand-ins started here stop when the program ends; their data is kept under /tmp/TelsaTra.
set -euo pipefail
cd "$(dirname "$0")"
: "${DISPLAY:?set DISPLAY to the X display to show the program on (e.g. xvfb-run -a ./start.sh)}"
bash TelsaTraDAL/db/setup.sh
for p in stubs/sige3/Sige3StandIn.vbproj stubs/smtp/SmtpStandIn.vbproj stubs/DesktopHost/DesktopHost.vbproj; do
  dotnet build "$p" -nologo -v q
done
pids=()
trap '[ ${#pids[@]} -eq 0 ] || kill "${pids[@]}" 2>/dev/null' EXIT
listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
listening 8036 || { mono stubs/sige3/bin/Debug/Sige3StandIn.exe 8036 /tmp/TelsaTra/sige3 & pids+=($!); }
listening 2525 || { mono stubs/smtp/bin/Debug/SmtpStandIn.exe 2525 /tmp/TelsaTra/smtp & pids+=($!); }
mono TelsaTra/src/bin/DesktopHost.exe
