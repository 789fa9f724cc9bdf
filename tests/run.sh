#!/usr/bin/env bash
# Builds the library, its stand-in and the tests, then runs the tests one at a time under Mono,
# under xvfb-run when there is no display, with HOME in a fresh temporary folder. The last line is
# "N passed, N failed".
set -uo pipefail
here=$(cd "$(dirname "$0")" && pwd)
cd "$here/.."
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a -s "-screen 0 1280x1024x24" bash "$here/run.sh" "$@"; fi
dotnet build tests/FENRIRELWGAssembly.Tests.vbproj -nologo -v q || exit 1
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
export HOME=$(mktemp -d) MONO_IOMAP=all CAM_BOARD="$PWD/tests/board" LANG=C.UTF-8
timeout 1200 mono "$runner" tests/bin/Debug/net48/FENRIRELWGAssembly.Tests.dll -parallel none -noshadow -xml "$HOME/results.xml" "$@"
python3 - "$HOME/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors'))} failed")
sys.exit(1 if int(a.get('failed')) + int(a.get('errors')) else 0)
PY
