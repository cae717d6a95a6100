#!/usr/bin/env bash
# Builds everything, starts the SQL Server stand-in on a fresh data folder, runs the tests under
# Mono, stops the stand-in, and ends with the line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
dotnet build ProjectExplorer.sln -nologo -v q || exit 1
data=$(mktemp -d)
dotnet stubs/SqlServerStandIn/bin/SqlServerStandIn.dll --data "$data" > "$data.log" 2>&1 &
server=$!
trap 'kill $server 2>/dev/null; rm -rf "$data" "$data.log"' EXIT
for i in $(seq 100); do (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done
cd bin
export MONO_IOMAP=all
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
timeout 1800 mono "$runner" ProjectExplorer.Tests.dll -parallel none -noshadow 2>&1 | tee test-output.txt
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' test-output.txt | tail -1)
[ -n "$summary" ] || { echo "0 passed, 1 failed"; exit 1; }
read -r total errors failed skipped <<< "$(echo "$summary" | tr -dc '0-9 ' | tr -s ' ')"
echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed"
[ $((errors + failed)) -eq 0 ]
