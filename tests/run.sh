#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, starts the SQL Server stand-in on a fresh
# database, runs the tests under Mono and Xvfb, and stops the stand-in. Mono's runner now and
# then hangs at start or at exit: a run that prints no summary within five minutes is tried once
# more.
set -uo pipefail
cd "$(dirname "$0")/.."
exec 9>/tmp/catalog-tests.lock && flock 9
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q || exit 1
dotnet build tests/Tests.vbproj -nologo -v q || exit 1
out=tests/bin/Debug/net48
for attempt in 1 2; do
  rm -f "$out/db/catalog.mdf"
  mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe --create "$out/db/catalog.mdf" src/db/catalog.sql || exit 1
  mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 "$out/db" > /tmp/sqlserver-stand-in.log 2>&1 &
  server=$!
  sleep 2
  MONO_IOMAP=all timeout 300 xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe "$out/Tests.dll" -noshadow "$@" | tee /tmp/xunit.log
  kill $server 2>/dev/null; wait $server 2>/dev/null
  line=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' /tmp/xunit.log | tail -1)
  [ -n "$line" ] && break
  echo "the runner printed no summary; trying again"
done
[ -n "$line" ] || { echo "no test ran"; exit 1; }
total=$(echo "$line" | sed 's/Total: \([0-9]*\).*/\1/'); failed=$(echo "$line" | sed 's/.*Failed: \([0-9]*\).*/\1/'); errors=$(echo "$line" | sed 's/.*Errors: \([0-9]*\).*/\1/')
echo "$((total - failed - errors)) passed, $((failed + errors)) failed"
[ "$total" -gt 0 ] && [ "$((failed + errors))" -eq 0 ]
