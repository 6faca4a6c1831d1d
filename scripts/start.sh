#!/bin/bash
# Starts the program: Firebird (created from schema.sql when the database file is missing),
# the stand-in services of stubs/, then MeldeRio.exe under Mono (under Xvfb with no display).
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
bash 003_MainWrk/db/start-firebird.sh || exit 1
bash 003_MainWrk/db/createdb.sh /var/lib/firebird/3.0/data/MELDERIO.FDB || exit 1
if [ ! -f 001_MeldeRio/src/bin/Debug/MeldeRio.exe ]; then
  echo "The database is ready; MeldeRio.exe is not built yet (MeldeRio does not compile yet)."
  exit 0
fi
if [ -f stubs/Services/bin/Debug/Services.exe ]; then
  mono stubs/Services/bin/Debug/Services.exe >/tmp/melderio-services.log 2>&1 &
  SERVICES=$!
  trap 'kill $SERVICES 2>/dev/null' EXIT
fi
cd 001_MeldeRio/src/bin/Debug
if [ -n "$DISPLAY" ]; then mono MeldeRio.exe "$@"; else xvfb-run -a mono MeldeRio.exe "$@"; fi
