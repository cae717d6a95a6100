#!/usr/bin/env bash
# Builds everything, starts the SQL Server stand-in on a fresh data folder and the printer
# stand-in, puts the Internet Explorer stand-in in place, runs the tests under Mono, stops the
# SQL stand-in, and ends with the line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
dotnet build ProjectExplorer.sln -nologo -v q || exit 1
data=$(mktemp -d)
dotnet stubs/SqlServerStandIn/bin/SqlServerStandIn.dll --data "$data" > "$data.log" 2>&1 &
server=$!
trap 'kill $server 2>/dev/null; rm -rf "$data" "$data.log"' EXIT
for i in $(seq 100); do (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done
# The printer stand-in: CUPS with a cups-pdf printer as the default, which prints into ~/PDF.
lpstat -r | grep -q 'is running' || cupsd
for i in $(seq 50); do lpstat -r | grep -q 'is running' && break; sleep 0.2; done
lpstat -d 2>/dev/null | grep -q ': PDF$' || { lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E && lpadmin -d PDF; }
# The Internet Explorer stand-in, where Mono finds "C:\Program Files\Internet Explorer\Iexplore.exe"
# under MONO_IOMAP=all.
ie="/Program Files/Internet Explorer"
[ -e "$ie/Iexplore.exe" ] || { mkdir -p "$ie" && cp bin/Iexplore.exe "$ie/"; }
cd bin
export MONO_IOMAP=all
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
# One runner a test class. Mono's Windows Forms, with the program's dialogs on a second thread,
# now and then hangs a run: a class whose run gives no summary within its time is run again.
: > test-output.txt
for class in DataLayerTests ReminderTests WizardTests MainWindowTests DialogTests; do
  for attempt in 1 2 3 4 5 6; do
    timeout -k 10 75 mono "$runner" ProjectExplorer.Tests.dll -parallel none -noshadow -class "Tests.$class" > "run-$class.txt" 2>&1
    grep -q 'Total: [0-9]*, Errors' "run-$class.txt" && break
    echo "$class: no summary (attempt $attempt), run again"
  done
  grep -v -E 'X11 Error|^  (Error|Request|Resource ID|Serial|Hwnd|Control):' "run-$class.txt" | tee -a test-output.txt
done
set -- $(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' test-output.txt | tr -dc '0-9 \n' | awk '{t+=$1; e+=$2; f+=$3; s+=$4} END {print NR, t, e, f, s}')
runs=$1 total=$2 errors=$3 failed=$4 skipped=$5
[ "$runs" = 5 ] || { echo "$((total - errors - failed - skipped)) passed, $((errors + failed + 1)) failed"; exit 1; }
echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed"
[ $((errors + failed)) -eq 0 ]
