#!/usr/bin/env bash
# Builds the program, the sound library and the tests, then runs every test under Xvfb with Mono.
# Extra arguments go to the xunit console runner (e.g. -class welderio.Tests.LoaderTests).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build 001_part/example/Example.vbproj -c Release -nologo -v q
dotnet build stubs/listservice/listservice.vbproj -c Release -nologo -v q
dotnet build tests/welderio.Tests/welderio.Tests.vbproj -c Release -nologo -v q
out=tests/welderio.Tests/bin/Release/net48
export MONO_IOMAP=all
cd "$out"
status=0
rm -f results.xml
xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe welderio.Tests.dll -noshadow -parallel none -xml results.xml "$@" || status=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
a = ET.parse("results.xml").getroot().find("assembly")
t, f, e = int(a.get("total")), int(a.get("failed")), int(a.get("errors"))
print(f"{t - f - int(a.get('skipped'))} passed, {f + e} failed, {a.get('skipped')} skipped")
PY
exit $status
