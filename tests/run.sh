#!/usr/bin/env bash
# Builds the solution and runs the xunit tests under Mono and Xvfb; ends with "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
dotnet build OBNOVO.slnx -v q -nologo -clp:ErrorsOnly || exit 1
out=tests/OBNOVO.Tests/bin/Debug/net48
run=$(mktemp -d)
export XDG_DATA_HOME="$run/data" MONO_IOMAP=all
timeout 900 xvfb-run -a -s "-screen 0 1024x768x24" mono "$out/xunit-runner/xunit.console.exe" "$out/OBNOVO.Tests.dll" \
  -parallel none -noshadow -xml "$run/results.xml" "$@"
rc=$?
[ -s "$run/results.xml" ] || { echo "no test results"; echo "0 passed, 1 failed"; exit 1; }
python3 - "$run/results.xml" "$rc" <<'PY'
import sys, xml.etree.ElementTree as ET
r = ET.parse(sys.argv[1]).getroot()
p = sum(int(a.get("passed", 0)) for a in r.iter("assembly"))
f = sum(int(a.get("failed", 0)) + int(a.get("errors", 0)) for a in r.iter("assembly"))
print(f"{p} passed, {f} failed")
sys.exit(1 if f or sys.argv[2] != "0" or p == 0 else 0)
PY
