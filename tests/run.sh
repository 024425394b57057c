#!/bin/bash
# Builds the program, the stand-in update server and the tests, then runs the tests under mono on a
# fresh home folder, with http_proxy pointing at the stand-in and UPDATE_SITE naming the folder it
# serves. It needs a display: see the README.
set -e
cd "$(dirname "$0")/.."
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
dotnet build stubs/UpdateServer/UpdateServer.vbproj
# The server serves a copy of the site, which the tests may change.
export UPDATE_SITE=$(mktemp -d)
cp -r stubs/UpdateServer/site/. "$UPDATE_SITE"
mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe "$UPDATE_SITE" 8089 &
trap 'kill $!' EXIT
dotnet build tests/GoggleboxTV.Tests.vbproj
HOME=$(mktemp -d) MONO_IOMAP=all http_proxy=http://127.0.0.1:8089 mono "$runner" tests/bin/Debug/net48/GoggleboxTV.Tests.dll
