#!/usr/bin/env bash
# Builds everything and runs the tests under Mono inside a virtual X display.
set -eo pipefail
cd "$(dirname "$0")"
# Mono keeps user settings under XDG_DATA_HOME: each run starts from the defaults.
export XDG_DATA_HOME="$(mktemp -d)"
dotnet build PelneNor.slnx -nologo -v q
out=002_PelneNor/tests/bin/Debug/net48
runner="$(find ~/.nuget/packages/xunit.runner.console -path '*tools/net48/xunit.console.exe' | head -1)"
set +e
# Mono's native code can crash (SIGSEGV, or a double free) while two test threads drive windows: a run that ends
# with no results, not timed out, runs again, once. After a double free Mono's crash reporter can hang: it is killed.
for attempt in 1 2; do
  rm -f "$out/results.xml"
  log="$out/run.log"
  : > "$log"
  (while sleep 10; do
     if grep -q 'Native Crash Reporting' "$log"; then sleep 20; pkill -KILL -f 'xunit.console.exe PelneNor.Tests.dll'; break; fi
   done) &
  watch=$!
  (cd "$out" && xvfb-run -a -s "-screen 0 1280x1024x24" timeout -s QUIT -k 60 2400 mono "$runner" PelneNor.Tests.dll -noshadow -parallel none -verbose -xml results.xml) 2>&1 | tee "$log"
  rc=${PIPESTATUS[0]}
  kill $watch 2>/dev/null
  crashed=$(grep -c 'Native Crash Reporting' "$log")
  if [ -f "$out/results.xml" ] || { [ "$crashed" = 0 ] && { [ $rc = 124 ] || [ $rc = 137 ]; }; }; then break; fi
  echo "test run $attempt ended with no results (exit $rc)"
  sleep 60 # the stand-ins' fixed ports (mail 587, cluster 7300) free again
done
set -e
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $rc
