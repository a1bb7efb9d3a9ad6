#!/usr/bin/env bash
# Builds everything and runs the tests: ./test.sh [xunit.console options, e.g. -class Renbeno.Tests.SqlServerTests]
set -e
cd "$(dirname "$0")"
dotnet build -c Release stubs/SqlServer/SqlServer.vbproj -nologo -v q
dotnet build -c Release stubs/WebServices/WebServices.vbproj -nologo -v q
dotnet build -c Release tests/Renbeno.Tests/Renbeno.Tests.vbproj -nologo -v q
export RENBENO_TDS_PORT=${RENBENO_TDS_PORT:-14330}
stubs/SqlServer/serve.sh
out=tests/Renbeno.Tests/bin/Release/net48
# The runner sits beside the tests and keeps one app domain, so the program's folder is the tests' folder
# and the program's main window is not closed (which would end the process) before the summary.
find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48 -maxdepth 1 -type f -exec cp -n {} "$out/" \;
rm -f "$out"/results*.xml
# Each test class runs in a process of its own (the program starts anew behind its lock in each), with a
# time limit, so that one class's stuck window can't hold up the others; the results files decide.
# The results file's full path names this run's processes alone (another checkout may be running its own).
# Mono may hang or crash in WinForms finalizers after the results are written: the class's processes are then stopped.
run() {
  rm -f "$out/results$1.xml"
  (cd "$out" && MONO_IOMAP=all timeout -k 10 "${RENBENO_CLASS_TIMEOUT:-300}" xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe Renbeno.Tests.dll -noappdomain -xml "$PWD/results$1.xml" "${@:2}") &
  while kill -0 $! 2>/dev/null && [ ! -f "$out/results$1.xml" ]; do sleep 1; done
  sleep 2; pkill -f "xml $PWD/$out/results$1.xml" || true; wait $! || true
}
if [ $# -gt 0 ]; then
  run "" "$@"
else
  for c in $(grep -l "<Fact" tests/Renbeno.Tests/*.vb | xargs grep -h "^Public Class " | awk '{print $3}'); do
    run "-$c" -class "Renbeno.Tests.$c"
    # A class whose run failed or left no results runs once more (a window's timing, or a display that
    # could not open, under Xvfb); its second run counts.
    { [ ! -f "$out/results-$c.xml" ] || grep -q 'failed="[1-9]' "$out/results-$c.xml"; } && run "-$c" -class "Renbeno.Tests.$c"
    [ -f "$out/results-$c.xml" ] || echo "$c: no results (stopped after ${RENBENO_CLASS_TIMEOUT:-300} s)" | tee -a "$out/missing.txt"
  done
fi
python3 - "$out" <<'PY'
import sys, glob, os, xml.etree.ElementTree as ET
out = sys.argv[1]
passed = failed = skipped = 0
for f in glob.glob(os.path.join(out, 'results*.xml')):
    for a in ET.parse(f).getroot().iter('assembly'):
        passed += int(a.get('passed') or 0); skipped += int(a.get('skipped') or 0)
        failed += int(a.get('failed') or 0) + int(a.get('errors') or 0)
missing = os.path.join(out, 'missing.txt')
if os.path.exists(missing):
    failed += len(open(missing).read().splitlines()); os.remove(missing)
print(f"{passed} passed, {failed} failed, {skipped} skipped")
sys.exit(1 if failed or passed == 0 else 0)
PY
