#!/usr/bin/env bash
# Builds the program and starts it from its build folder, which holds MP3/ and program/,
# on Xvfb when there is no display.
set -euo pipefail
cd "$(dirname "$0")"
bash stubs/build
dotnet build src/WindowsApplication1.vbproj
cd src/bin/Debug/net48
export MONO_IOMAP=all
display=(); [ -n "${DISPLAY:-}" ] || display=(xvfb-run -a)
exec "${display[@]}" mono WindowsApplication1.exe
