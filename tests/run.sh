#!/usr/bin/env bash
# Starts the test services, builds GarneTo.sln and runs every test assembly
# (the tests/*.Tests projects of GarneTo.sln) with xunit's net48 console runner under Mono, on one Xvfb display.
# Prints "N passed, N failed" last; exits 1 on a failure.
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
# Mono unloads the test domain after the last test; there the finalizers of WinForms controls reach a
# closed X connection, or the aborted timer thread dies, and the runner writes no results. Not unloading
# (the process ends anyway) keeps the results.
export MONO_NO_UNLOAD=1
if [ "${1:-}" != "--inner" ]; then
  # The services the tests use: MariaDB for the error upload.
  bash tests/ErrorReporting.Tests/start-mariadb.sh || echo "MariaDB could not be started"
  dotnet build GarneTo.sln -nologo -v q -clp:ErrorsOnly || { echo "0 passed, 1 failed"; exit 1; }
  exec xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" bash "$0" --inner
fi
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
out=$(mktemp -d)
passed=0; failed=0
for proj in $(grep -oE 'tests\\[^"]+\.Tests\.(vb|cs)proj' GarneTo.sln | tr '\\' /); do
  name=$(basename "${proj%.*}")
  dll="$(dirname "$proj")/bin/Debug/$name.dll"
  # A run that leaves no results (Mono ending the process early) is run again, without the tests it ended
  # (-verbose shows them), which count as they ended. A native crash in libgdiplus (a double free in
  # GdipDeleteFont) leaves Mono's crash report hanging: such a run is ended at once.
  p=0; f=0; ended=()
  for try in 1 2 3; do
    (cd "$(dirname "$dll")" && exec timeout 3000 mono "$runner" "$(basename "$dll")" -nologo -noshadow -verbose -xml "$out/$name.xml" "${ended[@]}") >"$out/$name.log" 2>&1 &
    pid=$!
    tail -n +1 -f --pid=$pid "$out/$name.log" &
    while kill -0 $pid 2>/dev/null; do
      if grep -q "Native Crash Reporting" "$out/$name.log"; then sleep 10; pkill -KILL -P $pid; fi
      sleep 5
    done
    wait
    [ -s "$out/$name.xml" ] && break
    for t in $(sed -n 's/^ *\([^ ]*\) \[FINISHED\].*/\1/p' "$out/$name.log"); do ended+=(-nomethod "$t"); p=$((p+1)); done
    n=$(grep -c '\[FAIL\]' "$out/$name.log"); p=$((p-n)); f=$((f+n))
  done
  if [ -s "$out/$name.xml" ]; then
    read p2 f2 < <(python3 -c "import sys,xml.etree.ElementTree as E;a=E.parse(sys.argv[1]).getroot().find('assembly');print(a.get('passed'),int(a.get('failed'))+int(a.get('errors') or 0))" "$out/$name.xml")
    p=$((p+p2)); f=$((f+f2))
  else
    f=$((f+1)); echo "$name: no results"
  fi
  passed=$((passed+p)); failed=$((failed+f))
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ]
