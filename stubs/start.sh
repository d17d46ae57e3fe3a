#!/bin/bash
# Starts the site and mail stand-in (site.py) in the background, with its data in stubs/data.
# Points the site's names at this machine, makes a certificate for smtp.gmail.com that Mono
# trusts, and empties the data of an earlier run. Needs root, Debian's python3-pyftpdlib,
# python3-aiosmtpd, openssl and ca-certificates-mono.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
data="$here/data"
for name in pkmhost.example files.example chat.example smtp.gmail.com; do
  grep -q "^127.0.0.1 $name\$" /etc/hosts || echo "127.0.0.1 $name" >> /etc/hosts
done
pkill -f "$here/site.py" || true
rm -rf "$data" && mkdir -p "$data"
crt=/usr/local/share/ca-certificates/pdc-smtp.crt key=/etc/ssl/private/pdc-smtp.key
if [ ! -f "$crt" ] || [ ! -f "$key" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=smtp.gmail.com \
    -addext subjectAltName=DNS:smtp.gmail.com -keyout "$key" -out "$crt" 2>/dev/null
  update-ca-certificates >/dev/null 2>&1
fi
cat "$crt" "$key" > "$data/smtp.pem"
password="$(sed -n 's/.*Public ftpass As String = "\(.*\)"/\1/p' "$here/../src/Form1.vb")"
nohup /usr/bin/python3 "$here/site.py" "$data" "$password" > "$data/site.log" 2>&1 &
for i in $(seq 50); do
  (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && exit 0
  sleep 0.2
done
cat "$data/site.log"; exit 1
