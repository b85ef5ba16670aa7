#!/usr/bin/env bash
# Builds the program, its chart stand-in and the tests, runs the tests under Mono on a virtual
# display, and ends with the runner's counts as "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/SummaryThisYear.Tests.vbproj -nologo -v q || exit 1
packages=$(dotnet msbuild tests/SummaryThisYear.Tests.vbproj -getProperty:NuGetPackageRoot)
output=$(mktemp)
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/SummaryThisYear.Tests.dll -parallel none -noshadow | tee "$output"
status=${PIPESTATUS[0]}
summary=$(grep 'Total: ' "$output" | tail -n 1)
rm -f "$output"
count() { grep -o "$1: [0-9]*" <<< "$summary" | grep -o '[0-9]*'; }
if [ -n "$summary" ]; then
  failed=$(( $(count Failed) + $(count Errors) ))
  echo "$(( $(count Total) - failed - $(count Skipped) )) passed, $failed failed"
fi
exit "$status"
