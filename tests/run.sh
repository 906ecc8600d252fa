#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono and Xvfb (with a small window
# manager, so that windows get the keyboard focus) and a scratch home folder (the program's
# Documents and Desktop), as the program runs: MONO_IOMAP=all.
set -eu
cd "$(dirname "$0")/VBScreator.Tests"
dotnet build -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
cd bin/Debug/net48
export HOME=$(mktemp -d) MONO_IOMAP=all
rm -f results.xml
# Mono's Windows Forms may fail while it tears down after the last test, so the results file,
# not the exit code, tells whether the tests passed.
xvfb-run -a sh -c 'openbox & exec mono "$0" "$@"' "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" VBScreator.Tests.dll -noappdomain -xml results.xml "$@" || true
count() { sed -n "s/.*<assembly [^>]* $1=\"\([0-9]*\)\".*/\1/p" results.xml 2>/dev/null; }
passed=$(count passed) failed=$(count failed) errors=$(count errors)
echo "${passed:-0} passed, ${failed:-0} failed"
[ "${passed:-0}" -gt 0 ] && [ "${failed:-1}" -eq 0 ] && [ "${errors:-1}" -eq 0 ]
