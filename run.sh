#!/bin/sh
# Builds the program and starts it under Mono (on Xvfb where there is no display).
set -e
cd "$(dirname "$0")"
dotnet build src/excite100.vbproj -nologo -v q
export MONO_IOMAP=all
export FONTCONFIG_FILE="$PWD/src/fonts.conf"
if [ -n "$DISPLAY" ]; then
  exec mono src/bin/Debug/net48/excite100.exe
else
  exec xvfb-run -a mono src/bin/Debug/net48/excite100.exe
fi
