#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, starts the SQL Server stand-in on a fresh
# database, runs the tests under Mono and Xvfb, and stops the stand-in.
set -uo pipefail
cd "$(dirname "$0")/.."
exec 9>/tmp/catalog-tests.lock && flock 9
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q || exit 1
dotnet build tests/Tests.vbproj -nologo -v q || exit 1
out=tests/bin/Debug/net48
rm -f "$out/db/catalog.mdf"
mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe --create "$out/db/catalog.mdf" src/db/catalog.sql || exit 1
mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 "$out/db" > /tmp/sqlserver-stand-in.log 2>&1 &
server=$!
trap 'kill $server 2>/dev/null' EXIT
sleep 2
MONO_IOMAP=all xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe "$out/Tests.dll" -noshadow "$@" | tee /tmp/xunit.log
status=${PIPESTATUS[0]}
line=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' /tmp/xunit.log | tail -1)
total=$(echo "$line" | sed 's/Total: \([0-9]*\).*/\1/'); failed=$(echo "$line" | sed 's/.*Failed: \([0-9]*\).*/\1/'); errors=$(echo "$line" | sed 's/.*Errors: \([0-9]*\).*/\1/')
[ -n "$total" ] || { echo "no test ran"; exit 1; }
echo "$((total - failed)) passed, $((failed + errors)) failed"
[ "$total" -gt 0 ] && [ "$status" -eq 0 ]
