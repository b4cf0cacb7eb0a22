#!/usr/bin/env bash
# Builds the program and its tests, starts the printer and browser stand-ins, and runs every test
# under Xvfb. The exit code is the number of failed tests.
set -eu
cd "$(dirname "$0")/.."
dotnet build tests/woordjesleren.Tests.vbproj -nologo -v q
bash stubs/pdf-printer.sh
export PATH="$PWD/stubs:$PATH"
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe"
xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" tests/bin/Debug/net48/woordjesleren.Tests.dll \
    --noresult --work=tests/bin --labels=Before "$@"
