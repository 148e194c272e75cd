#!/usr/bin/env bash
# Builds both parts and runs all their tests under Mono, inside Xvfb where there is no display.
set -uo pipefail
cd "$(dirname "$0")"
dotnet build CarreControl/test -nologo -v q || exit 1
dotnet build MazeApp/test -nologo -v q || exit 1
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
display=(); [ -n "${DISPLAY:-}" ] || display=(xvfb-run -a)
# MazeApp.Tests goes first: Mono reads an image back from its own clipboard only in the first
# test assembly it loads.
out=$("${display[@]}" mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  MazeApp/test/bin/Debug/net48/MazeApp.Tests.dll CarreControl/test/bin/Debug/net48/CarreControl.Tests.dll -parallel none 2>&1)
status=$?
echo "$out"
# GRAND TOTAL: total, errors, failed, skipped
echo "$out" | awk '/GRAND TOTAL:/ { print "tests: " $3 - $4 - $5 - $6 " passed, " $4 + $5 " failed" }'
exit $status
