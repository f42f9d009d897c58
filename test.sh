#!/usr/bin/env bash
# Builds everything and runs all tests under Mono and Xvfb, on a freshly loaded database.
set -eu
cd "$(dirname "$0")"
dotnet build Collections.sln -nologo -v q
SL_FRESH=1 . stubs/host.sh
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48)
set +e
xvfb-run -a mono "$runner/xunit.console.exe" tests/bin/Debug/net48/Tests.dll -parallel none -noshadow | tee .test.log
rc=${PIPESTATUS[0]}
awk -F'[:,] *' '/Total:/ { print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed" }' .test.log
exit "$rc"
