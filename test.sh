#!/usr/bin/env bash
# Builds everything and runs the tests: ./test.sh [xunit.console options, e.g. -class Renbeno.Tests.SqlServerTests]
set -e
cd "$(dirname "$0")"
dotnet build -c Release stubs/SqlServer/SqlServer.vbproj -nologo -v q
dotnet build -c Release tests/Renbeno.Tests/Renbeno.Tests.vbproj -nologo -v q
export RENBENO_TDS_PORT=${RENBENO_TDS_PORT:-14330}
stubs/SqlServer/serve.sh
out=tests/Renbeno.Tests/bin/Release/net48
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
set +e
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "$out/Renbeno.Tests.dll" -xml "$out/results.xml" "$@"
rc=$?
set -e
[ -f "$out/results.xml" ] || exit 1
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors') or 0)} failed, {a.get('skipped')} skipped")
PY
exit $rc
