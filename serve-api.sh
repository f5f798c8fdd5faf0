#!/usr/bin/env bash
# Serves the web program's HTTP endpoints (GET /api/versao …) on 127.0.0.1:${PORT:-8090} through its Web.config
# (Nancy handler for api/*) and Global.asax. Debian's xsp4 (4.2) cannot start under Mono 6.8 (TypeLoadException on
# Mono.Security.Protocol.Tls), so the desktop host's --serve mode takes xsp4's place: the same
# ASP.NET runtime over TelsaTra/src, requests taken by HttpListener.
set -euo pipefail
cd "$(dirname "$0")"
bash TelsaTraDAL/db/setup.sh
dotnet build stubs/DesktopHost/DesktopHost.vbproj -nologo -v q
exec mono TelsaTra/src/bin/DesktopHost.exe --serve "http://127.0.0.1:${PORT:-8090}/"
