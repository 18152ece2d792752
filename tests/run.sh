#!/bin/sh
# Builds the program, the stand-ins and the tests, and runs the tests under Mono in a virtual
# display, with a fresh home folder so that the registry (SaveSetting) starts empty.
set -e
cd "$(dirname "$0")"
dotnet build FennoNex.Tests.vbproj -nologo -v q -clp:ErrorsOnly
packages=$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: *//')
HOME=$(mktemp -d) xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" bin/Debug/net48/FennoNex.Tests.dll "$@"
