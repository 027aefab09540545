#!/usr/bin/env bash
# Builds the program, COMMON, the stand-ins and the tests, then runs the tests under Mono
# (from the program's output folder, where the build puts data/template.sdf and data/CENSUS.sdf).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build CRA.slnx -nologo -v q
runner="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
tests="$PWD/tests/bin/Debug/net48/CRA.Tests.dll"
cd src/bin/Debug/net48
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a mono "$runner" "$tests" -noshadow -parallel none "$@"
fi
exec mono "$runner" "$tests" -noshadow -parallel none "$@"
