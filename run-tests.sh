#!/usr/bin/env bash
# Builds everything and runs the xunit tests under Mono (with a virtual display for the dialogs).
set -e
cd "$(dirname "$0")"
dotnet build RayGenerator.slnx -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
xvfb-run -a mono "$runner" tests/bin/Debug/net48/RayGenerator.Tests.dll "$@"
