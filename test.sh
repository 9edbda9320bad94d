#!/bin/bash
# Builds the stand-ins, the program and its tests, then runs the tests under Xvfb with Mono.
set -e
cd "$(dirname "$0")"
dotnet build stubs/AutomaticUpdater/AutomaticUpdater.vbproj
dotnet build stubs/WebStandIn/WebStandIn.vbproj
dotnet build tests/SEOindexBooster.Tests.vbproj
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
xvfb-run -a mono "$runner" tests/bin/Debug/net48/SEOindexBooster.Tests.dll -noshadow -parallel none
