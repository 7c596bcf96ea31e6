#!/usr/bin/env bash
# Builds every project of All.slnx and runs every test project under Mono, inside Xvfb for the forms.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build All.slnx -nologo -v q -clp:ErrorsOnly
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: *//')
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  */tests/bin/Debug/net48/*.Tests.dll -noshadow
