#!/usr/bin/env bash
# Builds the program and the stand-ins, starts the board stand-in at /dev/ttyUSB0, which prints
# each frame it gets, and starts the program from its build folder, which holds MP3/ and
# program/, on Xvfb when there is no display.
set -euo pipefail
cd "$(dirname "$0")"
bash stubs/build
dotnet build src/WindowsApplication1.vbproj
stubs/bin/board /dev/ttyUSB0 &
trap "kill $!" EXIT
export LD_PRELOAD=$PWD/stubs/bin/modemlines.so MONO_IOMAP=all
cd src/bin/Debug/net48
display=(); [ -n "${DISPLAY:-}" ] || display=(xvfb-run -a)
"${display[@]}" mono WindowsApplication1.exe
