#!/usr/bin/env bash
# Installs what the build and the tests need, starts the local services, builds and runs the tests.
set -e
cd "$(dirname "$0")"
./services.sh
dotnet build tests/Tests.vbproj -c Release -nologo -v q
# the program's registry values and settings of a test run stay in folders of their own
export MONO_REGISTRY_PATH=${MONO_REGISTRY_PATH:-$(mktemp -d)} XDG_DATA_HOME=${XDG_DATA_HOME:-$(mktemp -d)}
export LANG=de_DE.UTF-8 DISPLAY=${DISPLAY:-:99} MONO_IOMAP=all PATH="$PWD/stubs:$PATH"
runner=$(ls -d ~/.nuget/packages/nunit.consolerunner/*/tools | tail -1)
set +e
mono "$runner/nunit3-console.exe" tests/bin/Release/net48/Tests.dll --workers=1 --inprocess --labels=Before --timeout=120000 --result=tests/bin/TestResult.xml "$@"
rc=$?
sed -n 's/.*<test-run [^>]* passed="\([0-9]*\)" failed="\([0-9]*\)".*/\1 passed, \2 failed/p' tests/bin/TestResult.xml
exit $rc
