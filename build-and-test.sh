#!/usr/bin/env bash
# Builds every part (the C stand-in too) and runs all tests under Mono in a virtual X display.
# Ends with the line "N passed, N failed"; exits nonzero when the build or a test fails.
set -u
cd "$(dirname "$0")"
dotnet build All.slnx || exit 1
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passed=0
failed=0
for tests in tests/*/bin/Debug/net48/*.Tests.dll; do
    # -noshadow: the tests load libthllw3.so and the stand-ins from beside the test assembly.
    output=$(cd "$(dirname "$tests")" && xvfb-run -a mono "$runner" "$(basename "$tests")" -parallel none -noshadow 2>&1)
    echo "$output"
    summary=$(echo "$output" | grep -oE 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' | tail -1)
    if [ -z "$summary" ]; then
        failed=$((failed + 1))
        continue
    fi
    read -r total errors fails skipped <<< "$(echo "$summary" | grep -oE '[0-9]+' | tr '\n' ' ')"
    passed=$((passed + total - errors - fails - skipped))
    failed=$((failed + errors + fails))
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
