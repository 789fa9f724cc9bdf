#!/usr/bin/env bash
# Builds the example and runs it under Mono on a pick-and-place file (example/pnp.csv by default),
# with the CAM stand-in reading example/board. The first run asks for the file's columns, so it
# needs a display.
set -euo pipefail
file=$(realpath "${1:-$(dirname "$0")/pnp.csv}")
cd "$(dirname "$0")"
dotnet build Example.vbproj -nologo -v q -clp:ErrorsOnly
MONO_IOMAP=all CAM_BOARD="$PWD/board" exec mono bin/Debug/net48/Example.exe "$file"
