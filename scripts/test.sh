#!/usr/bin/env bash
# Builds the program and its tests, starts the private MariaDB and runs the tests under Xvfb; ends with "N passed, N failed".
set -e
cd "$(dirname "$0")/.."
export ZENVOVEL_ROOT=$PWD
dotnet build tests/zenvovel.Tests.vbproj -nologo -v q
out=tests/bin/Debug/net48
bash scripts/db.sh
bash scripts/links.sh "$out"
cd "$out"
rm -f result.xml
rc=0
MONO_IOMAP=all xvfb-run -a mono xunit.console.exe zenvovel.Tests.dll -parallel none -noshadow -xml result.xml "$@" || rc=$?
sed -n 's/.*<assembly name=.* total="\([0-9]*\)" passed="\([0-9]*\)" failed="\([0-9]*\)" skipped="\([0-9]*\)".*/\2 passed, \3 failed, \4 skipped/p' result.xml
exit $rc
