#!/bin/bash
# Starts the stand-in for the update and licence servers (see server.py): makes a CA and a
# certificate for both host names, trusts the CA (update-ca-certificates; Mono's store follows
# through ca-certificates-mono), maps both names to 127.0.0.1 in /etc/hosts and serves
# $STUBSERVER_DIR (default /tmp/hoai-updateserver).
# Usage: start.sh VERSION   e.g. start.sh 5.0.9 offers build 9 (the program is 5.0.0).
set -e
VERSION=${1:?Version, z.B. 5.0.9}
HIER=$(cd "$(dirname "$0")" && pwd)
WURZEL=$(dirname "$(dirname "$HIER")")
ORDNER=${STUBSERVER_DIR:-/tmp/hoai-updateserver}
mkdir -p "$ORDNER/files" "$ORDNER/tls"
cd "$ORDNER/tls"
if [ ! -f ca.crt ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 30 -subj "/CN=HOAI Stand-in CA" -keyout ca.key -out ca.crt 2>/dev/null
  openssl req -newkey rsa:2048 -nodes -subj "/CN=www.updates.example" -keyout server.key -out server.csr 2>/dev/null
  printf 'subjectAltName=DNS:www.updates.example,DNS:www.licensing.example\nextendedKeyUsage=serverAuth\n' > ext.cnf
  openssl x509 -req -in server.csr -CA ca.crt -CAkey ca.key -CAcreateserial -days 30 -extfile ext.cnf -out server.crt 2>/dev/null
  cp ca.crt /usr/local/share/ca-certificates/hoai-standin.crt
  update-ca-certificates >/dev/null 2>&1
fi
grep -q "www.updates.example" /etc/hosts || echo "127.0.0.1 www.updates.example www.licensing.example" >> /etc/hosts

# The update files: the built program where it is at hand, blank placeholders for what is not
# part of this code (help files, icon, Office's own assemblies).
cd "$ORDNER/files"
echo "$VERSION" > version.txt
echo "Update auf Version $VERSION: Honorartafeln und Programm aktualisiert." > message.txt
BIN="$WURZEL/004_HOAI40/src/bin/Debug/net48"
for n in hoai50.exe hoairepl.exe hoailib.dll hoaiwreq.dll Microsoft.Office.Interop.Excel.dll Microsoft.Office.Interop.Word.dll; do
  [ -f "$BIN/$n" ] && cp "$BIN/$n" "${n%?}_" || : > "${n%?}_"
done
for n in hoai50.ch_ hoai2021.ch_ hoai2013.ch_ hoai2009.ch_ hoai2002.ch_ Microsoft.Vbe.Interop.dl_ office.dl_ hoaifile.ic_; do : > "$n"; done

"$HIER/stop.sh" --keep-hosts >/dev/null 2>&1 || true
nohup python3 "$HIER/server.py" "$ORDNER/files" "$ORDNER/tls/server.crt" "$ORDNER/tls/server.key" > "$ORDNER/server.log" 2>&1 &
echo $! > "$ORDNER/server.pid"
for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/443) 2>/dev/null && break; sleep 0.1; done
echo "Stand-in update/licence server on https://www.updates.example (version $VERSION), folder $ORDNER/files"
