#!/usr/bin/env bash
# The test command: builds, gives the tests' own folder (xunit's working folder) a C:\FE\ that holds the test
# certificates, starts the stand-in services on the port that tests/App.config names and runs the tests with mono on $DISPLAY.
# The stand-in stops when the tests end.
set -e
cd "$(dirname "$0")/.."
dotnet build tests
dotnet build stubs
bash stubs/certs.sh tests/bin/Debug/net48
mono stubs/bin/Debug/net48/Servicios.exe 8931 &
stub=$!
trap 'kill $stub' EXIT
until (echo > /dev/tcp/127.0.0.1/8931) 2>/dev/null; do kill -0 $stub; sleep 0.2; done
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
mono "$runner" tests/bin/Debug/net48/FEConsultaCAE.Tests.dll -parallel none
