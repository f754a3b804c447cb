#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on an Xvfb display,
# with an empty home folder, so the program starts as on a new machine.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/RENDAVIA.Tests.vbproj -c Release -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
export HOME=$(mktemp -d) MONO_IOMAP=all PATH="$PWD/stubs/opener-names:$PATH"  # stubs/opener-names: the desktop opener stand-in (stubs/opener.sh)
set +e
xvfb-run -a -s "-screen 0 1600x1000x24" mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/bin/Release/net48/RENDAVIA.Tests.dll -parallel none -noshadow -appdomains denied -xml "$HOME/results.xml"
code=$?
set -e
python3 - "$HOME/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $code
