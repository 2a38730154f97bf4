#!/bin/bash
# Builds every project of the solution and runs the tests under Mono (inside Xvfb), one test class per runner
# process, so that a class that brings Mono's WinForms down cannot take the others with it.
set -e
source "$(dirname "$0")/env.sh"
cd "$ROOT"
dotnet build AlneLioRealEstate.sln -c Release -nologo -v q
RUNNER="$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
rm -f "$RUN"/result*.xml "$RUN"/crashed-* "$RUN"/log-*.txt
set +e
rc=0
run_class() {
  timeout 900 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$RUNNER" tests/AlneLio.Tests/bin/Release/AlneLio.Tests.dll \
    -class "AlneLio.Tests.$1" -xml "$RUN/result-$1.xml" -parallel none 2>&1 | tee "$RUN/log-$1.txt"
  return "${PIPESTATUS[0]}"
}
for class in $(sed -n 's/^Public Class \([A-Za-z0-9_]*Tests\)\b.*/\1/p' tests/AlneLio.Tests/*.vb); do
  run_class "$class"; r=$?
  # libgdiplus can abort Mono now and then while the finalizer thread frees a font (a double free inside
  # fontconfig); a class whose runner died that way, without a result, is run once more.
  if [ ! -s "$RUN/result-$class.xml" ] && grep -q "Native Crash Reporting" "$RUN/log-$class.txt"; then
    echo "$class: Mono aborted in native code; the class runs once more"
    run_class "$class"; r=$?
  fi
  [ "$r" -eq 0 ] || rc=1
  [ -s "$RUN/result-$class.xml" ] || { echo "$class: the runner ended without a result"; touch "$RUN/crashed-$class"; }
done
exit $rc
