#!/usr/bin/env bash
# Builds every program and its tests, then runs each part's tests under Mono, one process a part
# (ended after three minutes, so that a window left open cannot hold the run: sixteen parts at
# most that long stay within the time a CI run has).
set -e
cd "$(dirname "$0")/.."
dotnet build All.slnx -nologo -v q -clp:ErrorsOnly
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
status=0
for tests in tests/*/bin/Debug/net48/*.Tests.dll; do
  (cd "$(dirname "$tests")" && MONO_IOMAP=all timeout -k 10 180 mono "$runner" "$(basename "$tests")" -noshadow) || status=1
done
exit $status
