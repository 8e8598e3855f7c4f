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
X=""
[ -n "$DISPLAY" ] || X="xvfb-run -a"
# In the runner's own process: under Mono the separate test agent can close its connection while
# the runner stops it after the last test, which fails a run whose tests all passed.
set +e
$X mono "$RUNNER" tests/bin/Debug/net48/tests.dll --inprocess --work=tests/bin --noresult "$@" > tests/bin/console.txt 2>&1
rc=$?
cat tests/bin/console.txt
# The summary as a plain line: "N passed, N failed, N skipped".
sed -n 's/^ *Test Count: [0-9]*, Passed: \([0-9]*\), Failed: \([0-9]*\),.* Skipped: \([0-9]*\).*/\1 passed, \2 failed, \3 skipped/p' tests/bin/console.txt
exit $rc
