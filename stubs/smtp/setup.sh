#!/bin/bash
# Sets this machine up for the SMTP stand-in (stubs/smtp): makes its self-signed certificate for
# smtp.mail.example in ~/smtp-standin (cert.pem, cert.pfx), makes Mono trust it for the current
# user (cert-sync --user) and points smtp.mail.example at this machine in /etc/hosts (as root, or
# with sudo). Start the stand-in afterwards (port 25 needs root):
#   mono stubs/smtp/bin/Debug/net48/smtp-standin.exe ~/smtp-standin/cert.pfx ~/smtp-standin/mail
set -e
if [ "$(id -u)" = 0 ]; then SUDO=; else SUDO=sudo; fi
dir="$HOME/smtp-standin"
mkdir -p "$dir/mail"
if [ ! -f "$dir/cert.pfx" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=smtp.mail.example" \
    -addext "subjectAltName=DNS:smtp.mail.example" -keyout "$dir/key.pem" -out "$dir/cert.pem" 2>/dev/null
  openssl pkcs12 -export -in "$dir/cert.pem" -inkey "$dir/key.pem" -passout pass: \
    -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -out "$dir/cert.pfx"
fi
cert-sync --quiet --user "$dir/cert.pem"
grep -q '[[:space:]]smtp\.mail\.example$' /etc/hosts || echo "127.0.0.1 smtp.mail.example" | $SUDO tee -a /etc/hosts >/dev/null
