#!/bin/sh
# Builds the program, the stand-ins and the tests, then runs the tests under Mono (on Xvfb where there is no display).
set -e
cd "$(dirname "$0")"
dotnet build tests/tests.vbproj -nologo -v q
RUNNER=~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe
export MONO_IOMAP=all
# The program is written for Japanese regional settings (dates such as "yy/MM/01" are read in them).
export LANG=ja_JP.UTF-8
export FONTCONFIG_FILE="$PWD/src/fonts.conf"
if [ -n "$DISPLAY" ]; then
  mono "$RUNNER" tests/bin/Debug/net48/tests.dll --work=tests/bin --noresult "$@"
else
  xvfb-run -a mono "$RUNNER" tests/bin/Debug/net48/tests.dll --work=tests/bin --noresult "$@"
fi
