#!/usr/bin/env bash
# Builds the site and its tests, then runs the tests under Mono with NUnit's console runner.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/App.Tests.vbproj -nologo -v quiet
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
status=0
mono "$packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe" tests/bin/App.Tests.dll --work=tests/bin --noheader --inprocess || status=$?
sed -n 's/.*<test-run [^>]*passed="\([0-9]*\)" failed="\([0-9]*\)".*/\1 passed, \2 failed/p' tests/bin/TestResult.xml
exit $status
