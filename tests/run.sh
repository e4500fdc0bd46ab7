#!/bin/bash
# The test command: installs and builds (setup.sh), starts the update server stand-in, then runs the
# xunit tests under Xvfb with the stand-ins on PATH and a home of their own; ends with "N passed, N failed".
set -e
cd "$(dirname "$0")/.."
bash setup.sh
bash stubs/updateserver/serve.sh
export XUNIT_CONSOLE=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
export PATH="$PWD/stubs/bin:$PATH" SYTATO_UPDATE_ROOT="$PWD/stubs/updateserver" HOME=$(mktemp -d)
export XUNIT_XML="$HOME/results.xml"
status=0
xvfb-run -a mono --debug tests/bin/Debug/net48/Sytato.Tests.exe || status=$?
[ -f "$XUNIT_XML" ] || { echo "0 passed, 1 failed"; exit 1; }
passed=$(grep -o 'passed="[0-9]*"' "$XUNIT_XML" | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' "$XUNIT_XML" | head -1 | tr -dc 0-9)
echo "$passed passed, $failed failed"
exit $status
