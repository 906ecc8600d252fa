#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono and Xvfb with a scratch home
# folder (the program's Documents and Desktop), as the program runs: MONO_IOMAP=all.
set -eu
cd "$(dirname "$0")/VBScreator.Tests"
dotnet build -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
cd bin/Debug/net48
export HOME=$(mktemp -d) MONO_IOMAP=all
xvfb-run -a sh -c 'openbox & exec mono "$0" "$@"' "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" VBScreator.Tests.dll -noappdomain "$@"
