#!/usr/bin/env bash
# Builds the program if needed and starts it, with the printer and browser stand-ins, under Xvfb
# when there is no display.
set -eu
cd "$(dirname "$0")"
exe=src/bin/Debug/net48/woordjesleren.exe
[ -f "$exe" ] || dotnet build src/woordjesleren.vbproj -nologo -v q
bash stubs/pdf-printer.sh
export PATH="$PWD/stubs:$PATH"
if [ -n "${DISPLAY:-}" ]; then
    exec mono "$exe"
else
    exec xvfb-run -a -s "-screen 0 1024x768x24" mono "$exe"
fi
