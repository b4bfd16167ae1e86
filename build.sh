#!/bin/bash
# Builds the three programs and the two stand-ins into the application folder app/, then runs all
# tests under Mono from tests/bin (a copy of app/ with the xunit runner). Needs a display (DISPLAY).
set -e
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -v quiet
cd tests/bin
rm -f wyniki.xml
export MONO_IOMAP=all
set +e
timeout 1800 mono xunit.console.exe Tests.dll -parallel none -xml wyniki.xml
rc=$?
set -e
# The closing count in the plain form CI reads.
grep -o '<assembly [^>]*' wyniki.xml | sed -E 's/.*total="([0-9]+)".*passed="([0-9]+)".*failed="([0-9]+)".*/\2 passed, \3 failed/'
exit $rc
