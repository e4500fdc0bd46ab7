#!/bin/bash
# Stand-in for Sytato's update server: Debian's pyftpdlib serves this folder over FTP on port 21,
# with the user and password that checkUpdates sends. SytatoArchive/latest_version.txt is the
# version it offers; the build puts the installer stand-in (stubs/installer) beside it.
# Points updates.example and www.updates.example at this machine in /etc/hosts, then starts the
# server unless something already listens on port 21.
cd "$(dirname "$0")"
sudo=$([ "$(id -u)" = 0 ] || echo sudo)
grep -q '[[:space:]]www\.updates\.example\b' /etc/hosts ||
    echo '127.0.0.1 updates.example www.updates.example' | $sudo tee -a /etc/hosts >/dev/null
if ! (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null; then
    nohup $sudo /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -u '<FTP_USER>' -P '<FTP_PASSWORD>' -d "$PWD" \
        >/tmp/sytato-updateserver.log 2>&1 &
    for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && break; sleep 0.1; done
fi
