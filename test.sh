#!/usr/bin/env bash
# Builds the solution, starts the SQL Server stand-in with the NORTHWND schema, runs every test under Mono.
set -uo pipefail
cd "$(dirname "$0")"
dotnet build Backend.slnx -c Release -nologo -v quiet || exit 1
port=51433   # the port that the App.config files name
mono stubs/SqlServer/bin/Release/net48/SqlServer.exe $port NORTHWND.sql &
server=$!
trap 'kill $server 2>/dev/null' EXIT
for _ in $(seq 50); do (echo > /dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 0.2; done
log=$(mktemp)
status=0
for tests in 002_ClassLibrary1/tests/bin/Release/net48/ClassLibrary1.Tests.dll 001_WindowsApplication1/tests/bin/Release/net48/WindowsApplication1.Tests.dll; do
  mono "$(dirname "$tests")/xunit.console.exe" "$tests" -noappdomain | tee -a "$log" || status=1
done
awk -F'[:,] *' '/Total:/ { total += $2; failed += $4 + $6; skipped += $8 }
  END { print total - failed - skipped " passed, " failed " failed" }' "$log"
rm -f "$log"
exit $status
