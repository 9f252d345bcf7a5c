#!/usr/bin/env bash
# Starts the stand-in mail server of DallaVan (stubs/correo.py: SMTP with STARTTLS on port 587)
# in the background when it is not already running. The first time it makes a self-signed
# certificate for "localhost"; it adds it to the Mono trust store of the user running this script
# (cert-sync --user), which SmtpClient checks on STARTTLS, so run it as the user that runs the
# program or the tests. Messages land in /tmp/dallavan-correo; log in /tmp/dallavan-correo.log.
set -euo pipefail
cd "$(dirname "$0")"
certs=/var/lib/dallavan-correo
mkdir -p "$certs"
if [ ! -f "$certs/localhost.pem" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=localhost" -addext "subjectAltName=DNS:localhost,IP:127.0.0.1" \
    -keyout "$certs/localhost.key" -out "$certs/localhost.pem" 2>/dev/null
fi
[ -f "$HOME/.config/.mono/new-certs/Trust/$(openssl x509 -hash -noout -in "$certs/localhost.pem").0" ] ||
  cert-sync --quiet --user "$certs/localhost.pem" >/dev/null
if ! (exec 3<>/dev/tcp/127.0.0.1/587) 2>/dev/null; then
  nohup /usr/bin/python3 -W ignore correo.py "$certs/localhost.pem" "$certs/localhost.key" /tmp/dallavan-correo >/tmp/dallavan-correo.log 2>&1 &
  for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/587) 2>/dev/null && break; sleep 0.1; done
fi
