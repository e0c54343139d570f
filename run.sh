#!/usr/bin/env bash
# Starts the program: builds it and the SQL Server stand-in, creates db/catalog.mdf beside the
# program where it is missing, starts the stand-in, then the program under Mono (under Xvfb
# when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/App.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
out=$PWD/src/bin/Debug/net48
server=$PWD/stubs/SqlServer/bin/Debug/net48/SqlServer.exe
[ -e "$out/db/catalog.mdf" ] || mono "$server" --create "$out/db/catalog.mdf" src/db/catalog.sql
mono "$server" 14330 "$out/db" &
trap 'kill $!' EXIT
sleep 1
cd "$out"
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then mono DigitalInteractiveCatalog.exe; else xvfb-run -a -s "-screen 0 1280x800x24" mono DigitalInteractiveCatalog.exe; fi
