#!/usr/bin/env bash
# Builds every part (the tests reference them all) and runs all the tests under Mono and Xvfb.
# The runner is copied into a fresh folder beside the test build, so that the program's
# application folder (My.Application.Info.DirectoryPath: the entry assembly's) and the current
# folder both hold the program's data files, as when it is started from its output folder.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/Tests.vbproj -nologo -v q
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
work=$(mktemp -d)
trap 'rm -rf "$work"' EXIT
cp -r tests/bin/Debug/. "$work"
cp -r "$packages/xunit.runner.console/2.9.3/tools/net48/." "$work"
status=0
(cd "$work" && MONO_IOMAP=all timeout 1200 xvfb-run -a mono xunit.console.exe Tests.exe -parallel none -noshadow) | tee "$work/xunit.log" || status=$?
# The plain closing line: N passed, N failed.
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$work/xunit.log" |
  awk '{print "tests: " $1 - $2 - $3 - $4 " passed, " $2 + $3 " failed, " $4 " skipped"}'
exit $status
