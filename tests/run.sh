#!/usr/bin/env bash
# Builds the whole solution and runs the tests under Mono and Xvfb; ends with "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build dranovo.sln -v q -clp:ErrorsOnly -nologo
bash tests/printer.sh >/dev/null  # PDF printer (CUPS + cups-pdf) for the print tests
mkdir -p "$HOME/Desktop"  # where Mono's file dialog turns when its last folder is gone; missing, it stops Save with a message
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all LANG=de_DE.UTF-8
set +e
timeout 2400 xvfb-run -a mono "$runner" tests/dranovo.Tests/bin/Debug/dranovo.Tests.dll -noshadow 2>&1 | tee /tmp/dranovo-tests.log
status=${PIPESTATUS[0]}
set -e
summary=$(grep -E "Total: [0-9]+" /tmp/dranovo-tests.log | tail -n 1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$summary")
echo "$((total - failed - errors - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
exit "$status"
