#!/bin/bash
# Builds the program and its tests, then runs the tests under Mono inside Xvfb (forms need a display).
set -e
cd "$(dirname "$0")/.."
dotnet build tests/LordaVio.Tests/LordaVio.Tests.vbproj -v q -nologo
OUT=tests/LordaVio.Tests/bin/Debug/net48
mkdir -p ~/.mono/registry/CurrentUser/software/classes
export LANG=pt_BR.UTF-8 MONO_IOMAP=all
set +e
xvfb-run -a -s "-screen 0 1280x900x24" mono --debug "$OUT/xunit.console.exe" "$OUT/LordaVio.Tests.dll" \
  -noappdomain -parallel none -xml "$OUT/resultado.xml" "$@"
rc=$?
set -e
python3 - "$OUT/resultado.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $rc
