#!/bin/bash
# Builds both programs with their tests and runs every test under Mono on a virtual screen.
set -e
cd "$(dirname "$0")/.."
tests="002_Zuzahlungsrechner/tests/Zuzahlungsrechner.Tests 001_MediDatEr/tests/MediDatEr.Tests"
for t in $tests; do dotnet build "$t.vbproj" -nologo -v q -clp:ErrorsOnly; done
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
if [ -z "$DISPLAY" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 2
fi
export MONO_IOMAP=all LANG=de_DE.UTF-8 HOME="$(mktemp -d)"
dlls=""
for t in $tests; do dlls="$dlls $(dirname $t)/bin/Debug/net48/$(basename $t).dll"; done
set +e
mono "$runner" $dlls -parallel none -noshadow -noappdomain -xml "$HOME/results.xml"
# The results file decides: Mono may crash while it finalizes forms at exit, after the run.
passed=$(grep -o 'result="Pass"' "$HOME/results.xml" | wc -l)
failed=$(grep -o 'result="Fail"' "$HOME/results.xml" | wc -l)
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
