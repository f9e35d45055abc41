#!/bin/bash
# Builds the program, the stand-ins, the example and the tests, starts the stand-in services and runs the
# tests under Mono (in Xvfb where no display is set).
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/stubs/services.sh"
dotnet build "$root/examples/DialogExample/DialogExample.vbproj" -nologo -v q
dotnet build "$root/tests/MiteRio.Tests.vbproj" -nologo -v q
pkgs=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$pkgs/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
export MONO_IOMAP=all
xvfb=""
[ -z "${DISPLAY:-}" ] && xvfb="xvfb-run -a"
$xvfb mono "$runner" "$root/tests/bin/Debug/net48/MiteRio.Tests.dll" -noshadow -parallel none "$@"
