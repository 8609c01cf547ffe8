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
# Mono's native code can crash (SIGSEGV) while two test threads drive windows: a run that ends with no results, not timed out, runs again, once.
for attempt in 1 2; do
  rm -f "$out/results.xml"
  (cd "$out" && xvfb-run -a -s "-screen 0 1280x1024x24" timeout -s QUIT -k 60 2400 mono "$runner" PelneNor.Tests.dll -noshadow -parallel none -verbose -xml results.xml)
  rc=$?
  if [ -f "$out/results.xml" ] || [ $rc = 124 ] || [ $rc = 137 ]; then break; fi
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
