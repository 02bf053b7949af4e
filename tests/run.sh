#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono in a virtual X display.
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/EVSADEX.Tests -nologo -v q || exit 1
log=$(mktemp)
(cd tests/EVSADEX.Tests/bin/Debug/net48 &&
    MONO_IOMAP=all xvfb-run -a mono xunit.console.exe EVSADEX.Tests.dll -parallel none -noappdomain) 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
# The runner's summary as the plain closing line: "N passed, N failed".
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" |
    while read -r total errors failed skipped; do
        echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed"
    done
rm -f "$log"
exit "$rc"
