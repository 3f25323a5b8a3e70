#!/usr/bin/env bash
# Builds NordaDex and its tests, then runs the tests under Mono (in an Xvfb display when none is set).
set -eu
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1280x1024x24" bash "$0" "$@"
fi
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/NordaDex.Tests.vbproj" -nologo -v q
export MONO_IOMAP=all
export MONO_CONFIG="$here/../stubs/mono-serial.config"  # serial ports on socat pseudo-terminals (DownloadTests)
runner=$(ls -d ~/.nuget/packages/nunit.consolerunner/3.22.0/tools)/nunit3-console.exe
cd "$here/bin/Debug"
run() { mono "$runner" NordaDex.Tests.dll --inprocess --noheader --result=TestResult.xml "$@"; }
rc=0
run "$@" || rc=$?
sed -n 's/.*<test-run [^>]* passed="\([0-9]*\)" failed="\([0-9]*\)".*/\1 passed, \2 failed/p' TestResult.xml
exit $rc
