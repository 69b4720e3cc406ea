#!/usr/bin/env bash
# Builds the three programs and the tests, then runs the tests with Mono under Xvfb.
# Ends with a plain "N passed, N failed" line.
set -eo pipefail
cd "$(dirname "$0")/.."
export GYM_ROOT=$PWD LANG=es_MX.UTF-8 PATH="$PWD/stubs/bin:$PATH" BROWSER="$PWD/stubs/bin/browser"
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly
out=${BUILDROOT:+$BUILDROOT/Tests/bin}
out=${out:-tests/bin/Debug}
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
rm -f "$out/results.xml"
set +e
# openbox: without a window manager no form is ever activated (Activated handlers never run).
xvfb-run -a -s "-screen 0 1280x1024x24" bash -c 'openbox >/dev/null 2>&1 & sleep 1; mono "$@"' _ "$runner" "$out/Tests.dll" -noshadow -parallel none -xml "$out/results.xml" "$@"
set -e
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
p, f = int(a.get('passed')), int(a.get('failed')) + int(a.get('errors', 0))
print(f"{p} passed, {f} failed")
sys.exit(1 if f or not p else 0)
PY
