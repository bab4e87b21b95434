#!/usr/bin/env bash
# Builds the solution, starts what the tests need (scripts/start.sh: MariaDB, the SQL Server and
# insurers' stand-ins, the web host), runs the tests under Mono, stops what it started; prints
# "N passed, N failed" at the end.
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
trap 'scripts/stop.sh' EXIT
scripts/start.sh
pkgs=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: *//')
runner="$pkgs/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
set +e
mono "$runner" tests/garnerex.Tests/bin/Debug/net48/garnerex.Tests.dll -noshadow | tee run/tests.log
rc=${PIPESTATUS[0]}
set -e
line=$(grep -E "Total: [0-9]+" run/tests.log | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
exit $rc
