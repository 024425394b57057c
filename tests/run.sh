#!/bin/bash
# Builds the program, the stand-in update server and the tests, then runs the tests under mono on a
# fresh home folder, with http_proxy pointing at the stand-in. It needs a display: see the README.
set -e
cd "$(dirname "$0")/.."
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
dotnet build stubs/UpdateServer/UpdateServer.vbproj
mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe stubs/UpdateServer/site 8089 &
trap 'kill $!' EXIT
dotnet build tests/GoggleboxTV.Tests.vbproj
HOME=$(mktemp -d) MONO_IOMAP=all http_proxy=http://127.0.0.1:8089 mono "$runner" tests/bin/Debug/net48/GoggleboxTV.Tests.dll
