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
rm -f "$out/results.xml"
set +e
(cd "$out" && MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe Renbeno.Tests.dll -noappdomain -xml results.xml "$@")

set -e
[ -f "$out/results.xml" ] || exit 1
# The results file decides: Mono may trip over the program's windows while the process ends, after the run.
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
failed = int(a.get('failed')) + int(a.get('errors') or 0)
print(f"{a.get('passed')} passed, {failed} failed, {a.get('skipped')} skipped")
sys.exit(1 if failed or a.get('total') == '0' else 0)
PY
