#!/usr/bin/env bash
# Builds everything and runs the tests under Mono, with an Xvfb screen for the windows.
# Ends with the line "N passed, N failed"; exits non-zero when the build or a test fails.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build TimeSystem.sln -c Release -nologo -v q -clp:ErrorsOnly || exit 1

# Xvfb picks a free display and writes its number once it is ready.
displayfile=$(mktemp)
Xvfb -displayfd 1 -screen 0 1280x1024x24 >"$displayfile" 2>/dev/null &
xvfb=$!
# Waits for Xvfb to end, so that a run right after this one cannot lose its new display to this one's cleanup.
trap 'kill $xvfb 2>/dev/null; wait $xvfb 2>/dev/null; rm -f "$displayfile"' EXIT
for _ in $(seq 50); do [ -s "$displayfile" ] && break; sleep 0.2; done
export DISPLAY=:$(head -1 "$displayfile") MONO_IOMAP=all

runner=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe | head -1)
log=$(mktemp)
# Into a file, not a pipe: a device stand-in left behind by a runner that died cannot hold the run open.
mono "$runner" tests/TimeSystem.Tests/bin/Release/net48/TimeSystem.Tests.dll -noshadow -parallel none >"$log" 2>&1
status=$?
cat "$log"
summary=$(grep -E "Total: [0-9]+" "$log" | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$summary")
rm -f "$log"
if [ -z "$summary" ]; then echo "0 passed, 1 failed"; exit 1; fi
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$status" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$errors" -eq 0 ]
