#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono with an X display.
# Ends with a line "N passed, N failed". Exit code: 0 only when every test passed.
set -u
top=$(cd "$(dirname "$0")/.." && pwd)
cd "$top" || exit 2
dotnet build tests/DI.Tests/DI.Tests.vbproj -nologo -v q || { echo "0 passed, 1 failed"; exit 1; }
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  xvfb=$!
  trap 'kill $xvfb 2>/dev/null' EXIT
  export DISPLAY=:97
  sleep 1
fi
export MONO_IOMAP=all
out=$(mktemp)
# The runner is copied beside the tests, so that Application.StartupPath is the tests' folder,
# laid out as the program's (DATA, Reports, settings), and not the runner's package folder.
bin=tests/DI.Tests/bin/Debug
cp -u ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* "$bin/"
mono "$bin/xunit.console.exe" "$bin/DI.Tests.dll" -parallel none -noshadow "$@" 2>&1 | tee "$out"
rc=${PIPESTATUS[0]}
line=$(grep -E 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' "$out" | tail -n 1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line"); errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line"); skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
rm -f "$out"
if [ -z "$line" ]; then echo "0 passed, 1 failed"; exit 1; fi
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$rc" -eq 0 ] && [ "$total" -gt 0 ] && [ "$failed" -eq 0 ] && [ "$errors" -eq 0 ]
