#!/bin/bash
# Builds every project of the solution and runs the tests under Mono (inside Xvfb), one test class per runner
# process, so that a class that brings Mono's WinForms down cannot take the others with it.
set -e
source "$(dirname "$0")/env.sh"
cd "$ROOT"
dotnet build AlneLioRealEstate.sln -c Release -nologo -v q
RUNNER="$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
rm -f "$RUN"/result*.xml "$RUN"/crashed-*
set +e
rc=0
for class in $(sed -n 's/^Public Class \([A-Za-z0-9_]*Tests\)\b.*/\1/p' tests/AlneLio.Tests/*.vb); do
  timeout 900 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$RUNNER" tests/AlneLio.Tests/bin/Release/AlneLio.Tests.dll \
    -class "AlneLio.Tests.$class" -xml "$RUN/result-$class.xml" -parallel none || rc=1
  [ -s "$RUN/result-$class.xml" ] || { echo "$class: the runner ended without a result"; touch "$RUN/crashed-$class"; }
done
exit $rc
