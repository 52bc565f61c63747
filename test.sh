#!/bin/bash
# Installs what is needed, builds everything and runs all tests (NUnit, under Xvfb and Mono).
. "$(dirname "$0")/setup.sh"
cd tests/bin/Debug/net48
cp -rn ~/.nuget/packages/nunit.consolerunner/3.22.0/tools/* .
set +e
xvfb-run -a -s "-screen 0 1280x1024x24" env MONO_IOMAP=all LD_PRELOAD=$PWD/libptymodem.so \
    mono nunit3-console.exe TORVEVAN.Tests.dll --inprocess --workers=0
status=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
r = ET.parse('TestResult.xml').getroot()
print(f"{r.get('passed')} passed, {r.get('failed')} failed, {r.get('skipped')} skipped")
PY
exit $status
