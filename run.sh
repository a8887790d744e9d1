#!/usr/bin/env bash
# ./run.sh       builds the program and the Scripting stand-in into build/app and starts it.
# ./run.sh test  builds the tests and the stand-in into build/test and runs them.
# Both lay, in the output folder, the links by which the program's Windows folder names reach
# src/servicedata. Under no screen: xvfb-run -a ./run.sh (test).
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
mode=${1:-app}
out="$here/build/$mode"
project="$here/src/RaaviTT4.vbproj"
[ "$mode" = test ] && project="$here/tests/RaaviTT4.Tests/RaaviTT4.Tests.vbproj"
dotnet build "$project" -o "$out" -nologo -v q -clp:ErrorsOnly
dotnet build "$here/stubs/Scripting/Scripting.vbproj" -o "$out" -nologo -v q -clp:ErrorsOnly
cd "$out"
for folder in "$here"/src/servicedata/servicedata-*; do
  ln -sfn "$folder" "C:\\Program Files\\Common Files\\Microsystem\\servicedata\\$(basename "$folder")"
done
if [ "$mode" = test ]; then
  runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
  log=$(mktemp)
  status=0
  # A new, empty HOME gives a new Mono registry: the trial starts as on a new machine.
  HOME=$(mktemp -d) mono "$runner" RaaviTT4.Tests.dll -noshadow -parallel none | tee "$log" || status=$?
  sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" |
    while read -r total errors failed skipped; do
      echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
    done
  exit $status
fi
exec mono RaaviTT4.exe
