#!/usr/bin/env bash
# Starts the local mail server (Program.vb) in the background on 127.0.0.1:587 and waits until it
# listens: makes a self-signed certificate for localhost, has Mono trust it and builds the server.
# Messages go to $MAIL_LOG (by default stubs/smtp/received.txt); its process id to server.pid.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
[ -f "$here/cert.pem" ] || openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost \
  -keyout "$here/key.pem" -out "$here/cert.pem" 2>/dev/null
# cert-sync drops a trusted certificate that this one replaces only after adding this one, and
# so loses both: a second pass adds it again.
for _ in 1 2; do cert-sync --quiet --user "$here/cert.pem"; done
dotnet build -v q -nologo "$here/MailServer.vbproj"
OPENSSL_CONF="$here/openssl.cnf" nohup dotnet "$here/bin/Debug/net10.0/MailServer.dll" \
  "$here/cert.pem" "$here/key.pem" "${MAIL_LOG:-$here/received.txt}" > "$here/server.log" 2>&1 &
echo $! > "$here/server.pid"
for _ in $(seq 100); do
  (: </dev/tcp/127.0.0.1/587) 2>/dev/null && exit 0
  sleep 0.2
done
cat "$here/server.log"; exit 1
