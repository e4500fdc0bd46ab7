#!/bin/bash
# Starts Sytato (building it first when needed) with the stand-ins from stubs/: cmd.exe and
# explorer.exe on PATH, drive C: of cmd.exe in a scratch folder of its own, and the update server.
# Runs on the display there is, or under Xvfb where there is none. Arguments go to Sytato.
cd "$(dirname "$0")"
[ -f src/bin/Debug/net48/Sytato.exe ] && [ -f stubs/bin/cmd.exe ] || bash setup.sh || exit 1
bash stubs/updateserver/serve.sh
export PATH="$PWD/stubs/bin:$PATH"
export SYTATO_DRIVE_C="${SYTATO_DRIVE_C:-${TMPDIR:-/tmp}/sytato-drive-c}"
mkdir -p "$SYTATO_DRIVE_C/Windows/Temp" "$SYTATO_DRIVE_C/Windows/Prefetch"
if [ -n "$DISPLAY" ]; then
    exec mono src/bin/Debug/net48/Sytato.exe "$@"
else
    exec xvfb-run -a mono src/bin/Debug/net48/Sytato.exe "$@"
fi
