#!/bin/bash
# Builds the program and the tests, then runs the tests under Mono. Needs a display (Xvfb) and,
# for the site, mail and chat tests, the stand-in started by stubs/start.sh.
set -e
cd "$(dirname "$0")"
dotnet build ../src/PokemonDataCheckerBW2.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build Tests.vbproj -nologo -v q -clp:ErrorsOnly
cd bin/Debug/net48
set +e
# The runner sits beside the tests, so Application.StartupPath is this folder, as for the program.
cp "$HOME"/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* .
MONO_IOMAP=all mono xunit.console.exe Tests.dll -parallel none -noshadow | tee /tmp/pdc-tests.log
code=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/pdc-tests.log |
  awk '{ print $1 - $2 - $3 - $4 " passed, " $2 + $3 " failed, " $4 " skipped" }'
exit $code
