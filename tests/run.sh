#!/bin/sh
# Builds the program and its tests, and runs the tests under Mono with MONO_IOMAP=all, in the test
# folder prepared as the program's working folder, on an Xvfb display when DISPLAY is unset.
# Arguments go to the xunit console runner (-method NAME runs one test).
set -e
if [ -z "$DISPLAY" ]; then
    exec xvfb-run -a -s "-screen 0 1280x1024x24" sh "$0" "$@"
fi
top=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$top/tests/GTAVMODCONTROL.Tests.vbproj" -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
out=$top/tests/bin/Debug/net48
sh "$top/stubs/prepare-workdir.sh" "$out"
cd "$out"
MONO_IOMAP=all mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" GTAVMODCONTROL.Tests.dll "$@" 2>&1 | grep -v '^ALSA' | tee test-output.txt
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' test-output.txt) || true
set -- $(echo "$summary" | tr -dc '0-9 ')
[ -n "$summary" ] || { echo "the test runner gave no summary"; exit 1; }
echo "$(($1 - $2 - $3 - $4)) passed, $(($2 + $3)) failed, $4 skipped"
[ "$2" = 0 ] && [ "$3" = 0 ]
