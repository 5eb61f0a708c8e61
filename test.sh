#!/usr/bin/env bash
# Builds both programs and their tests, then runs every test under Mono in a virtual X display.
# Prints "N passed, N failed" over both test runs; exits non-zero when a build or a test fails.
set -uo pipefail
cd "$(dirname "$0")"
dotnet build RaidSetupSimulators.sln -nologo -v q || exit 1
log=$(mktemp)
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
xvfb-run -a -s "-screen 0 1400x800x24" mono "$runner" \
  001_BriroTix/tests/bin/Debug/net48/BriroTix.Tests.dll \
  002_MITEVIA/tests/bin/Debug/net48/MITEVIA.Tests.dll -noshadow | tee "$log"
status=${PIPESTATUS[0]}
read -r total failed errors skipped < <(grep -E '^\s+\S+\s+Total: ' "$log" |
  sed -E 's/.*Total: +([0-9]+), Errors: +([0-9]+), Failed: +([0-9]+), Skipped: +([0-9]+).*/\1 \3 \2 \4/' |
  awk '{t+=$1; f+=$2; e+=$3; s+=$4} END {print t+0, f+0, e+0, s+0}')
rm -f "$log"
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[[ $status == 0 && $total -gt 0 ]]
