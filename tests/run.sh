#!/usr/bin/env bash
# Builds every part and runs the tests under Xvfb; start the stand-in servers first (README).
# Under Mono the antivirus's scans touch its windows from worker threads, which Mono's WinForms
# does not guard: now and then a dialog breaks, or memory is corrupted and the test process ends.
# The tests that failed (all of them, if the run ended early) run once more, in a new process; a
# test fails when it fails both times.
set -uo pipefail
cd "$(dirname "$0")/.."
run() {
    PATH="$PWD/build:$PATH" MONO_PATH="$PWD/build" MONO_IOMAP=all xvfb-run -a -s "-noreset -screen 0 1280x1024x24" \
        dotnet test tests/Tests.vbproj "$@" 2>&1 | tee "$log"
}
# "Failed!  - Failed:     5, Passed:    34, ..." gives "5 34".
count() { grep -E '(Passed|Failed)!' "$log" | tail -1 | sed -E 's/.*Failed: *([0-9]+), Passed: *([0-9]+).*/\1 \2/'; }
dotnet build tests/Tests.vbproj || exit 1
log=/tmp/test.log
run --no-build
again=no
if grep -q "Test Run Aborted" "$log" || ! read -r failed passed < <(count); then
    echo "the run ended early; running every test again, in a new process"
    again=yes rerun=() passed=0
elif [ "$failed" -gt 0 ]; then
    filter=$(grep -oP '^\s+Failed \KTests\.\S+' "$log" | sort -u | sed 's/^/FullyQualifiedName=/' | paste -sd'|')
    echo "running again, in a new process: ${filter//FullyQualifiedName=/}"
    again=yes rerun=(--filter "$filter")
fi
if [ "$again" = yes ]; then
    log=/tmp/test-again.log
    run --no-build "${rerun[@]}"
    grep -q "Test Run Aborted" "$log" && { echo "the tests ended early again"; exit 1; }
    read -r failed more < <(count) || { echo "the tests did not run again"; exit 1; }
    passed=$((passed + more))
fi
echo "tests: $passed passed, $failed failed"
[ "$failed" -eq 0 ]
