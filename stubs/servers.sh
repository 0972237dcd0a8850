#!/usr/bin/env bash
# LOCAL SERVERS (stand-ins for hosts that can't be had here): the program names fixed hosts, the
# image FTP server (files.example:2299), the web host's FTP (files.000webhost.com:21) and its web site
# (accounts.example, profiles.example, nmb.example, updates.example on port 80). This script maps
# those names to 127.0.0.1 in /etc/hosts and starts Debian's real servers on loopback: pyftpdlib for
# both FTP servers and Python's http.server serving the web host's public_html, so that what is
# uploaded over FTP is what the program reads back over HTTP. The servers keep running in the
# background; running the script again restarts them.
# Usage: stubs/servers.sh [USER] [PASSWORD]   login of the image server, by default the community one.
# Files: $CYVEMEX_SERVERS (default /tmp/cyvemex-servers): imagenes/NUEVOS and web/public_html.
set -e
usuario=${1:-communityuser}
password=${2:-<COMMUNITY_PASSWORD>}
raiz=${CYVEMEX_SERVERS:-/tmp/cyvemex-servers}
mkdir -p "$raiz/imagenes/NUEVOS" "$raiz/web/public_html/GPM/accounts"
# The update check reads the newest version here; this is the version the build gives the program.
[ -f "$raiz/web/public_html/GPM/ver.txt" ] || printf '1.0.0.0' > "$raiz/web/public_html/GPM/ver.txt"
for host in files.example files.000webhost.com accounts.example profiles.example nmb.example updates.example; do
    grep -q "^127.0.0.1 $host\$" /etc/hosts || echo "127.0.0.1 $host" >> /etc/hosts
done
[ -f "$raiz/pids" ] && kill $(cat "$raiz/pids") 2>/dev/null && sleep 1
py=/usr/bin/python3  # Debian's, where pyftpdlib is installed
$py -m pyftpdlib -i 127.0.0.1 -p 2299 -w -d "$raiz/imagenes" -u "$usuario" -P "$password" > "$raiz/imagenes.log" 2>&1 &
echo $! > "$raiz/pids"
$py -m pyftpdlib -i 127.0.0.1 -p 21 -w -d "$raiz/web" -u '<FTP_USER>' -P '<FTP_PASSWORD>' > "$raiz/web-ftp.log" 2>&1 &
echo $! >> "$raiz/pids"
$py -m http.server 80 --bind 127.0.0.1 --directory "$raiz/web/public_html" > "$raiz/web.log" 2>&1 &
echo $! >> "$raiz/pids"
for puerto in 2299 21 80; do
    for _ in $(seq 50); do (: < /dev/tcp/127.0.0.1/$puerto) 2>/dev/null && break; sleep 0.1; done
done
echo "servers up: image FTP 2299, web FTP 21, web 80 ($raiz)"
