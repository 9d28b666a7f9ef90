#!/usr/bin/env bash
# The README's test command: builds everything, then runs all tests under Mono with the
# stand-ins, in a home of their own (settings, Mono's registry, the share folder).
set -e
cd "$(dirname "$0")/.."
dotnet build tests/ObteLor.Tests/ObteLor.Tests.vbproj
out=$PWD/tests/ObteLor.Tests/bin/Debug/net48
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net472/* "$out"
export HOME=$(mktemp -d)
. ./env.sh
cd "$HOME"
# The programs run as their own processes first, while port 8888 is free of the in-process chat.
mono "$out/xunit.console.exe" "$out/ObteLor.Tests.dll" -noappdomain -class ProgramTests
# The chat's listener, left running, must not hold the run open once the tests end.
timeout 120 mono "$out/xunit.console.exe" "$out/ObteLor.Tests.dll" -noappdomain -noclass ProgramTests
