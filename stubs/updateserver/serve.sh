#!/bin/bash
# Stand-in for Sytato's update server: Debian's pyftpdlib serves this folder over FTP on port 21,
# with the user and password that checkUpdates sends. SytatoArchive/latest_version.txt is the
# version it offers; the build puts the installer stand-in (stubs/installer) beside it.
# Points updates.example and www.updates.example at this machine in /etc/hosts, then starts the
# server unless it already serves this folder (one serving another checkout is stopped).
cd "$(dirname "$0")"
sudo=$([ "$(id -u)" = 0 ] || echo sudo)
grep -q '[[:space:]]www\.updates\.example\b' /etc/hosts ||
    echo '127.0.0.1 updates.example www.updates.example' | $sudo tee -a /etc/hosts >/dev/null
if ! pgrep -f "pyftpdlib .*-d $PWD\$" >/dev/null; then
    $sudo pkill -f 'python3 -m pyftpdlib .*-u <FTP_USER>' && sleep 1
    nohup $sudo /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -u '<FTP_USER>' -P '<FTP_PASSWORD>' -d "$PWD" \
        >/tmp/sytato-updateserver.log 2>&1 &
    for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && break; sleep 0.1; done
fi
