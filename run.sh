#!/bin/sh
# Builds the program and starts it under Mono (on Xvfb where there is no display).
set -e
cd "$(dirname "$0")"
dotnet build src/excite100.vbproj -nologo -v q
export MONO_IOMAP=all
# The program is written for Japanese regional settings (dates such as "yy/MM/01" are read in them).
export LANG=ja_JP.UTF-8
export FONTCONFIG_FILE="$PWD/src/fonts.conf"
if [ -n "$DISPLAY" ]; then
  exec mono src/bin/Debug/net48/excite100.exe
else
  exec xvfb-run -a mono src/bin/Debug/net48/excite100.exe
fi
