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
set +e
# The runner is copied beside each test assembly: the programs look for their files in the folder
# of the entry assembly (My.Application.Info.DirectoryPath), which is then the programs' own.
passed=0; failed=0; bad=""
for t in $tests; do
  dir="$(dirname $t)/bin/Debug/net48"
  cp "$(dirname "$runner")"/xunit.* "$dir/"
  rm -f "$dir/results.xml"
  (cd "$dir" && mono xunit.console.exe "$(basename $t).dll" -parallel none -noshadow -noappdomain -xml results.xml)
  # The results file decides: each assembly must leave its own results with a pass and no failure.
  p=$(grep -o 'result="Pass"' "$dir/results.xml" | wc -l); f=$(grep -o 'result="Fail"' "$dir/results.xml" | wc -l)
  [ "$p" -gt 0 ] && [ "$f" -eq 0 ] || { echo "FAILED: $(basename $t): $p passed, $f failed"; bad="$bad $t"; }
  passed=$((passed + p)); failed=$((failed + f))
  rm -f "$dir/results.xml"
done
echo "$passed passed, $failed failed"
[ -z "$bad" ]
