#!/bin/bash
# Builds every part and the tests, brings up Xvfb and the stand-in server when they are not up,
# runs the tests under Mono and ends with the line "N passed, N failed".
cd "$(dirname "$0")/.."
dotnet build -v q -nologo 003_ZenleTor/src/ZenleTor.vbproj || exit 1
dotnet build -v q -nologo tests/DoAss.Tests.vbproj || exit 1
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  pgrep -f "Xvfb :99" >/dev/null || (Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &)
  sleep 1
fi
(echo > /dev/tcp/127.0.0.1/43) 2>/dev/null || bash stubs/start.sh || exit 1
export MONO_IOMAP=all
cd tests/bin/Debug/net48
mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe DoAss.Tests.dll -noappdomain -xml results.xml
rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse('results.xml').getroot().find('assembly')
t, f, s = int(a.get('total')), int(a.get('failed')) + int(a.get('errors', 0)), int(a.get('skipped'))
print('%d passed, %d failed' % (t - f - s, f))
PY
exit $rc
