#!/usr/bin/env bash
# Builds both programs and the tests, then runs the tests with xunit under Mono and Xvfb.
cd "$(dirname "$0")" || exit 1
dotnet build tests/Tests.vbproj -nologo -v q || exit 1
XUNIT="$(dotnet msbuild tests/Tests.vbproj -getProperty:NuGetPackageRoot)xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
xvfb-run -a mono "$XUNIT" tests/bin/Debug/net48/Tests.dll | tee test.log
rc=${PIPESTATUS[0]}
awk '/Total:/{gsub(",","");print ($3-$5-$7-$9)" passed, "($5+$7)" failed"}' test.log
exit $rc
