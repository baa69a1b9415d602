#!/usr/bin/env bash
# Builds every part (vFit.sln) and runs the xunit tests under Mono; ends with 'N passed, N failed'.
set -eu
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build vFit.sln -nologo -v q -clp:ErrorsOnly
out=tests/vFit.Tests/bin/Debug
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$out"/
log=$(mktemp)
rc=0
# into a file, not a pipe: a process a test leaves behind can then not hold the run open
(cd "$out" && mono xunit.console.exe vFit.Tests.dll -parallel none -noshadow "$@") >"$log" 2>&1 || rc=$?
cat "$log"
line=$(grep -Eo 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+' "$log" | tail -1)
total=$(echo "$line" | sed -E 's/Total: ([0-9]+).*/\1/'); errors=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/'); failed=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
[ -n "$line" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - failed - errors)) passed, $((failed + errors)) failed"
[ "$rc" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$errors" -eq 0 ]
