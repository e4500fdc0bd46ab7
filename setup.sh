#!/bin/bash
# Installs what Sytato needs on Debian (Mono, Xvfb, chmcmd for the help file, the FTP server of the
# update stand-in, ping) and builds Sytato, its stand-ins in stubs/ and its tests.
set -e
cd "$(dirname "$0")"
sudo=$([ "$(id -u)" = 0 ] || echo sudo)
missing=$(for p in mono-complete xvfb xauth fp-utils python3-pyftpdlib iputils-ping; do dpkg -s $p >/dev/null 2>&1 || echo $p; done)
if [ -n "$missing" ]; then
    $sudo apt-get update -qq
    DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -qq $missing >/dev/null
fi
dotnet build Sytato.slnx -nologo -v quiet
