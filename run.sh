#!/bin/bash
# Starts the program: MariaDB up with the schema loaded, then the built exe under Mono. With no
# display it runs inside Xvfb.
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all FONTCONFIG_FILE="$PWD/fonts.conf"
bash src/Database/setup.sh
[ -f src/bin/Debug/net48/SpecPomosch.exe ] || dotnet build src/App.vbproj -nologo -v q
if [ -n "$DISPLAY" ]; then exec mono src/bin/Debug/net48/SpecPomosch.exe "$@"; fi
exec xvfb-run -a -s "-screen 0 1600x1000x24" mono src/bin/Debug/net48/SpecPomosch.exe "$@"
