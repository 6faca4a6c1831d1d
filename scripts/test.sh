#!/bin/bash
# Builds the solution (the strict build) and runs every test project under Mono and Xvfb.
# Prints "N passed, N failed" as its last line; exits 1 when the build or a test fails.
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
bash 003_MainWrk/db/start-firebird.sh || exit 1
dotnet build MeldeRio.sln -nologo -v q 2>&1 | grep -E " error |Build succeeded|Build FAILED" | sort -u
[ "${PIPESTATUS[0]}" = 0 ] || { echo "0 passed, 1 failed"; exit 1; }
# One X server for the whole run (forms need a display).
if [ -z "$DISPLAY" ]; then
  exec 3< <(Xvfb -displayfd 1 -nolisten tcp 2>/dev/null & echo "pid $!")
  read -r _ XPID <&3; read -r DNUM <&3
  export DISPLAY=":$DNUM"; trap 'kill $XPID 2>/dev/null' EXIT
fi
RUNNER=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
passed=0; failed=0
# One run a test class. Mono may fail unloading a test domain that opened many windows, after
# its tests have run: the tests' own [FINISHED]/[FAIL] lines are counted then.
for dir in tests/*.Tests; do
  dll="$dir/bin/Debug/$(basename "$dir").dll"
  [ -f "$dll" ] || continue
  ns=$(grep -o '<RootNamespace>[^<]*' "$dir"/*.vbproj | sed 's/.*>//')
  for cls in $(grep -l "<Fact\|<Theory" "$dir"/*.vb | xargs grep -ho "^Public Class [A-Za-z0-9_]*" | sed 's/Public Class //'); do
    out=$(timeout 600 mono "$RUNNER" "$dll" -nologo -verbose -class "$ns.$cls" 2>&1)
    echo "$out" | grep -vE "^\s+(at |\[0x)|\[STARTING\]|\[FINISHED\]" | tail -40
    sum=$(echo "$out" | grep -oE "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" | tail -1)
    if [ -z "$sum" ] && echo "$out" | grep -qE "^  Finished: +$(basename "$dir")$"; then
      t=$(echo "$out" | grep -c "\[FINISHED\]"); f=$(echo "$out" | grep -c "\[FAIL\]")
      echo "$ns.$cls: $t run, $f failed (the test domain did not unload cleanly)"
      passed=$((passed+t-f)); failed=$((failed+f)); continue
    fi
    if [ -z "$sum" ]; then echo "$ns.$cls: the run ended with no summary"; failed=$((failed+1)); continue; fi
    read t e f s <<< "$(echo "$sum" | grep -oE "[0-9]+" | tr '\n' ' ')"
    passed=$((passed+t-f-s)); failed=$((failed+f+e))
  done
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ]
