#!/usr/bin/env bash
# Builds MRP_GATE with its stand-ins and tests, then runs the tests in a fresh folder: the
# program starts there and deletes result files under its start folder; its settings (Mono's
# registry under HOME) stay there too.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/MRPGATE.Tests/MRPGATE.Tests.vbproj -c Release
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
run=$(mktemp -d)
cp -r tests/MRPGATE.Tests/bin/Release/net48/. "$run"
cd "$run"
HOME="$run" MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
    mono "$runner" MRPGATE.Tests.dll -parallel none "$@"
