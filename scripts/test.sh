#!/bin/bash
# Builds every project of the solution and runs the tests under Mono (inside Xvfb).
set -e
source "$(dirname "$0")/env.sh"
cd "$ROOT"
dotnet build AlneLioRealEstate.sln -c Release -nologo -v q
RUNNER="$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
rm -f "$RUN/result.xml"
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$RUNNER" tests/AlneLio.Tests/bin/Release/AlneLio.Tests.dll -xml "$RUN/result.xml" -parallel none
