#!/bin/bash
# Starts the program: builds it when needed, starts Firebird, creates the database from
# schema.sql when its file is missing, starts the stand-in services of stubs/, then runs
# MeldeRio.exe under Mono (under Xvfb when there is no display).
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
BIN=001_MeldeRio/src/bin/Debug
[ -f "$BIN/MeldeRio.exe" ] || dotnet build MeldeRio.sln -nologo -v q || exit 1
bash 003_MainWrk/db/start-firebird.sh || exit 1
bash 003_MainWrk/db/createdb.sh "$PWD/$BIN/Data/MELDERIO.FDB" || exit 1
mono stubs/Services/bin/Debug/Services.exe >/tmp/melderio-services.log 2>&1 &
SERVICES=$!
trap 'kill $SERVICES 2>/dev/null' EXIT
cd "$BIN"
if [ -n "$DISPLAY" ]; then mono MeldeRio.exe "$@"; else xvfb-run -a -s "-screen 0 1280x900x24" mono MeldeRio.exe "$@"; fi
