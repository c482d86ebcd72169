#!/usr/bin/env bash
# Builds every part of the suite and runs the tests (under Mono; run it as xvfb-run -a ./build.sh).
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
fail=0

# The stand-ins and 001-003: a build error fails the run.
for p in stubs/*/*.vbproj stubs/Wpf/*/*.vbproj 001_AutoUpdater/src/AutoUpdater.vbproj 002_Starter/src/Starter.csproj \
         003_PulsarCallScreen/src/PulsarCallScreen.vbproj; do
  [ -f "$p" ] || continue
  echo "== build $p"
  dotnet build -nologo -v q "$p" 2>&1 | grep -E "error|Warn|Error" | grep -v "warning" | sort -u | tail -40
  [ "${PIPESTATUS[0]}" -eq 0 ] || fail=1
done

# 004, the main program: a build error fails the run.
echo "== build 004_WelroTra/src/WelroTra.vbproj"
dotnet build -nologo -v q 004_WelroTra/src/WelroTra.vbproj 2>&1 | grep -E " error |rror\(s\)" | sort -u | tail -40
[ "${PIPESTATUS[0]}" -eq 0 ] || fail=1

# Tests: every test project that builds, run by xunit.runner.console under Mono (restored with the first test project).
passed=0; failed=0
for t in tests/*/*.??proj; do
  [ -f "$t" ] || continue
  name=$(basename "$t" | sed 's/\.[a-z]*proj$//')
  echo "== test $t"
  if ! dotnet build -nologo -v q "$t" 2>&1 | grep -E " error " | sort -u | tail -20; then :; fi
  dll=$(dirname "$t")/bin/Debug/$name.dll
  runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe 2>/dev/null)
  if [ ! -f "$dll" ] || [ -z "$runner" ]; then echo "$name: not built"; fail=1; continue; fi
  # Under a plain xvfb-run the display can refuse Mono's second connection while it resets (.ci/run passes -noreset):
  # such a run is made once more.
  for try in 1 2; do
    out=$(timeout -k 10 1200 mono "$runner" "$dll" -noshadow -verbose 2>&1)
    echo "$out" | grep -q "Could not open display" || break
  done
  echo "$out" | grep -vE "\[(STARTING|FINISHED)\]" | tail -30
  tot=$(echo "$out" | grep -oE "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" | tail -1)
  # Mono's Timer-Scheduler thread can spin through the test domain's unload, so that the runner never prints its
  # summary (it is then stopped above): once every test has finished, the summary is counted from the test lines.
  if [ -z "$tot" ] && echo "$out" | grep -qE "^ +Finished: +$name\$"; then
    tot="Total: $(echo "$out" | grep -c "\[STARTING\]"), Errors: 0, Failed: $(echo "$out" | grep -c "\[FAIL\]"), Skipped: $(echo "$out" | grep -c "\[SKIP\]")"
    echo "$name: $tot (no summary from the runner)"
  fi
  if [ -z "$tot" ]; then failed=$((failed+1)); fail=1; continue; fi
  n=$(echo "$tot" | sed -E 's/Total: ([0-9]+), Errors: ([0-9]+), Failed: ([0-9]+), Skipped: ([0-9]+)/\1 \2 \3 \4/')
  set -- $n
  passed=$((passed + $1 - $3 - $4)); failed=$((failed + $3 + $2))
  [ "$3" -eq 0 ] && [ "$2" -eq 0 ] || fail=1
done
echo "$passed passed, $failed failed"
exit $fail
