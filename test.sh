#!/usr/bin/env bash
# Builds the program and its tests and runs the tests under Mono on an X display, with the
# stand-ins of stubs/ first and a fresh HOME, so that Mono's registry store starts empty.
set -eu
cd "$(dirname "$0")"
dotnet build tests/HandyMenuM8.Tests -nologo -v q
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
source stubs/env.sh
HOME=$(mktemp -d)
export HOME STUB_LOG=$HOME/stub.log
cd tests/HandyMenuM8.Tests/bin/Debug/net48
xvfb-run -a mono "$runner" HandyMenuM8.Tests.dll -noappdomain "$@"
