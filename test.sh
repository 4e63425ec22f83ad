#!/usr/bin/env bash
# Builds everything, starts the program (start.sh) and runs all tests under Mono.
# Ends with one line: "N passed, N failed".
set -uo pipefail
root=$(cd "$(dirname "$0")" && pwd)
bash "$root/start.sh" || exit 1
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
results=$root/.run/results
rm -rf "$results" && mkdir -p "$results"
status=0
for tests in ClassLibrary1/tests/bin/Debug/net48/ClassLibrary1.Tests.dll \
             App/tests/bin/Debug/net48/App.Tests.dll \
             EmailCSharp/tests/bin/Debug/net48/EmailCSharp.Tests.dll; do
  mono "$runner" "$root/$tests" -noshadow -xml "$results/$(basename "$tests" .dll).xml" || status=1
done
passed=0 failed=0
for xml in "$results"/*.xml; do
  read -r p f < <(sed -n 's/.*<assembly .*passed="\([0-9]*\)" failed="\([0-9]*\)".*/\1 \2/p' "$xml" | head -1)
  passed=$((passed + ${p:-0})) failed=$((failed + ${f:-0}))
done
echo "$passed passed, $failed failed"
exit $status
