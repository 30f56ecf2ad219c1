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
cd tests/bin/Debug/net48 && rm -f results-*.xml results-*.died
# The runner is copied beside the tests, so the program's folders are made under its StartupPath here.
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe* ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.runner.*.dll .
# Each test class runs in a Mono process of its own: the program keeps its state in module
# variables and default form instances, and Mono's Windows Forms is best kept to one screen set.
rc=0
for c in $(grep -l "<Fact>" ../../../*.vb | xargs -n1 basename | sed 's/\.vb$//'); do
  timeout 300 mono xunit.console.exe DoAss.Tests.dll \
    -noappdomain -class "DoAss.Tests.$c" -xml "results-$c.xml" || rc=1
  [ -f "results-$c.xml" ] || { echo "$c: the test process died"; touch "results-$c.died"; rc=1; }
done
python3 - <<'PY'
import glob, xml.etree.ElementTree as ET
t = f = s = 0
for x in glob.glob('results-*.xml'):
    a = ET.parse(x).getroot().find('assembly')
    t += int(a.get('total')); f += int(a.get('failed')) + int(a.get('errors', 0)); s += int(a.get('skipped'))
print('%d passed, %d failed' % (t - f - s, f + len(glob.glob('results-*.died'))))
PY
exit $rc
