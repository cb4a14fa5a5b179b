#!/usr/bin/env bash
# Runs every test project of the solution (tests/<Name>/ builds bin/Release/<Name>.dll) with xunit's console runner under Mono,
# inside xvfb-run, and prints "N passed, N failed" as its last line.
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
pkgs=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: *//')
runner="$pkgs/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
[ -f "$runner" ] || { echo "xunit console runner not restored: $runner"; exit 1; }
# The runner runs from bin/Release, so that Application.StartupPath is the programs' folder (the main window loads
# its screens from there).
cp "$(dirname "$runner")"/* bin/Release/
runner=bin/Release/xunit.console.exe
dlls=()
for d in $(dotnet sln Brivitia.sln list | tr '\\' '/' | grep '^tests/' | xargs -n1 dirname); do
  n=$(basename "$d")
  [ -f "bin/Release/$n.dll" ] && dlls+=("bin/Release/$n.dll") || { echo "missing bin/Release/$n.dll"; exit 1; }
done
[ ${#dlls[@]} -gt 0 ] || { echo "no test projects"; exit 1; }
# Mono's file dialog opens in the last folder it used (kept in ~/.mono/mwf_config) or, where a test has since removed
# that folder, in the desktop folder: a machine without one makes the dialog refuse every path with a message box of
# its own, and the test run blocks.
mkdir -p ~/Desktop
out=$(mktemp)
rc=0
# One runner process per test assembly: Mono aborts when one runner loads several in application domains.
for dll in "${dlls[@]}"; do
  # Mono now and then hangs unloading the runner's application domain after the tests have finished: such a run is
  # ended after 5 minutes (a whole project takes well under one) and run once more.
  for try in 1 2; do
    timeout -k 10 300 xvfb-run -a mono "$runner" "$dll" -parallel none -noshadow > "$out.one" 2>&1
    r=$?
    [ "$r" -ne 124 ] && [ "$r" -ne 137 ] && break
    echo "$(basename "$dll"): no end after 5 minutes, run again"
  done
  [ "$r" -eq 0 ] || rc=1
  grep -vE "^\s+(at |\[0x)" "$out.one" | tail -n 100
  cat "$out.one" >> "$out"
done
total=0; failed=0; errors=0; skipped=0
while read -r t e f s; do
  total=$((total+t)); errors=$((errors+e)); failed=$((failed+f)); skipped=$((skipped+s))
done < <(grep -E "^\s+\S+\s+Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" "$out" | sed -E 's/.*Total: ([0-9]+), Errors: ([0-9]+), Failed: ([0-9]+), Skipped: ([0-9]+).*/\1 \2 \3 \4/')
rm -f "$out" "$out.one"
passed=$((total-failed-errors-skipped))
failed=$((failed+errors))
[ "$rc" -ne 0 ] && [ "$failed" -eq 0 ] && failed=1
echo "$passed passed, $failed failed, $skipped skipped"
[ "$failed" -eq 0 ] && [ "$rc" -eq 0 ]
