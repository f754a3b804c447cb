#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on an Xvfb display,
# with an empty home folder, so the program starts as on a new machine.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/RENDAVIA.Tests.vbproj -c Release -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
export HOME=$(mktemp -d) MONO_IOMAP=all PATH="$PWD/stubs/opener-names:$PATH"  # stubs/opener-names: the desktop opener stand-in (stubs/opener.sh)
# Mono's WinForms may throw from a finalizer as the runner exits, after the results are written:
# the results file, not the runner's exit code, decides.
set +e
xvfb-run -a -s "-screen 0 1600x1000x24" timeout 1800 mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/bin/Release/net48/RENDAVIA.Tests.dll -parallel none -noshadow -appdomains denied -xml "$HOME/results.xml"
set -e
python3 - "$HOME/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
passed, failed = int(a.get('passed')), int(a.get('failed')) + int(a.get('errors', 0))
print(f"{passed} passed, {failed} failed, {a.get('skipped')} skipped")
sys.exit(1 if failed or not passed else 0)
PY
