#!/usr/bin/env bash
# Builds the program, the sound library and the tests, then runs every test under Xvfb with Mono.
# Extra arguments go to the xunit console runner (e.g. -class welderio.Tests.LoaderTests).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build csMusicMedia/example/Example.vbproj -c Release -nologo -v q
dotnet build stubs/listservice/listservice.vbproj -c Release -nologo -v q
dotnet build tests/welderio.Tests/welderio.Tests.vbproj -c Release -nologo -v q
out=tests/welderio.Tests/bin/Release/net48
export MONO_IOMAP=all
cd "$out"
# Mono keeps the file dialog's last folder under $HOME/.mono; a folder of an earlier run that is gone
# makes the dialog hang, so the tests run with a HOME of their own.
export HOME="$PWD/home"
rm -rf "$HOME" && mkdir -p "$HOME"
# A run that had no display (Xvfb did not start) or wrote no results (Mono hung or ended before the
# end) is tried again, up to three times.
for try in 1 2 3; do
  rm -f results.xml
  status=0
  timeout -k 10 300 xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe welderio.Tests.dll -noshadow -parallel none -xml results.xml "$@" 2>&1 | tee run.log || status=${PIPESTATUS[0]}
  [ -f results.xml ] && ! grep -q "Could not open display" run.log && break
done
[ -f results.xml ] || { echo "the test runner wrote no results (exit $status)"; exit 1; }
[ $status -eq 0 ] || echo "the test runner ended with exit $status"
python3 - <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse("results.xml").getroot().find("assembly")
t, f, e = int(a.get("total")), int(a.get("failed")), int(a.get("errors"))
print(f"{t - f - int(a.get('skipped'))} passed, {f + e} failed, {a.get('skipped')} skipped")
sys.exit(1 if f + e else 0)
PY
