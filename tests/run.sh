#!/usr/bin/env bash
# Builds the program, the stand-in filing service and the tests; starts the stand-in, runs the
# tests under Xvfb, stops the stand-in, and fails when a test fails.
set -eu
cd "$(dirname "$0")/.."
dotnet build stubs/FilingServiceStub.vbproj
dotnet build tests/UccBulkFilingServiceClient.Tests.vbproj
mono stubs/bin/Debug/net48/FilingServiceStub.exe &
stub=$!
trap 'kill $stub' EXIT
for _ in $(seq 100); do (: > /dev/tcp/localhost/8088) 2>/dev/null && break; sleep 0.2; done
rc=0
timeout 900 xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/nunit.consolerunner/3.16.3/tools/nunit3-console.exe \
  tests/bin/Debug/net48/UccBulkFilingServiceClient.Tests.dll --noheader --work=tests/bin || rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as et
run = et.parse("tests/bin/TestResult.xml").getroot()
print(f"Tests: {run.get('passed')} passed, {run.get('failed')} failed")
PY
exit $rc
