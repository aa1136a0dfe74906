#!/bin/bash
# Builds the program and its tests, then runs them under Mono on the display in $DISPLAY,
# with a home of their own so the user's settings, registry and Recent folder stay untouched.
set -o pipefail
cd "$(dirname "$0")/.."
dotnet build tests/App.Tests/App.Tests.vbproj -nologo -v q || exit 1
out=tests/App.Tests/bin/Debug/net48
export MONO_IOMAP=all LANG=C.UTF-8 HOME=$(mktemp -d)
mono "$out/xunit.console.exe" "$out/App.Tests.dll" -noshadow -parallel none -notrait Child=run "$@" 2>&1 | tee "$HOME/results.txt"
# Mono may abort while it tears down the program's threads after the runner is done: the summary decides.
summary=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" "$HOME/results.txt" | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary"); errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
[ -n "$summary" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - errors - failed)) passed, $((errors + failed)) failed"
[ "$total" -gt 0 ] && [ "$errors" = 0 ] && [ "$failed" = 0 ]
