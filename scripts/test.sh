#!/usr/bin/env bash
# Builds the program and its tests, loads a fresh database and runs the tests under Mono.
# The last line is "N passed, N failed".
set -uo pipefail
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
source "$ROOT/scripts/env.sh"
bash "$ROOT/scripts/db.sh" load >/dev/null || { echo "database load failed"; echo "0 passed, 1 failed"; exit 1; }
# The tests start their own back-office stand-in with a fresh copy of its data file.
pkill -f "BackOffice.exe ${NORROLIO_BO_PORT:-8077} " || true
dotnet build "$ROOT/tests/Norrolio.Tests.vbproj" -nologo -v q 2>&1 | grep -E "error|Build succeeded" | sort -u
dotnet build "$ROOT/stubs/BackOffice/BackOffice.vbproj" -nologo -v q 2>&1 | grep -E " error " | sort -u
RUNNER="$(ls -d "$HOME"/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
cd "$ROOT/tests/bin/Debug/net48"
NORROLIO_ROOT="$ROOT" mono "$RUNNER" Norrolio.Tests.dll -noshadow -parallel none -xml "$NORROLIO_RUN_DIR/results.xml" 2>&1 | tee "$NORROLIO_RUN_DIR/tests.log"
# ... and stop it, so that scripts/start.sh starts its own on the program's data file.
pkill -f "BackOffice.exe ${NORROLIO_BO_PORT:-8077} " || true
total=$(grep -o 'total="[0-9]*"' "$NORROLIO_RUN_DIR/results.xml" 2>/dev/null | head -1 | grep -o '[0-9]*')
failed=$(grep -o 'failed="[0-9]*"' "$NORROLIO_RUN_DIR/results.xml" 2>/dev/null | head -1 | grep -o '[0-9]*')
errors=$(grep -o 'errors="[0-9]*"' "$NORROLIO_RUN_DIR/results.xml" 2>/dev/null | head -1 | grep -o '[0-9]*')
if [ -z "$total" ]; then echo "0 passed, 1 failed"; exit 1; fi
failed=$(( ${failed:-0} + ${errors:-0} ))
echo "$(( total - failed )) passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$total" -gt 0 ]
