#!/usr/bin/env bash
# Makes the self-signed certificate of the PrinevikServer stand-in for localhost (CN and subjectAltName)
# in ~/.prinevik/localhost.pfx, and has Mono trust it for this user (cert-sync --user).
set -e
dir="$HOME/.prinevik"
mkdir -p "$dir"
if [ ! -f "$dir/localhost.pfx" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=localhost" -addext "subjectAltName=DNS:localhost" \
    -keyout "$dir/localhost.key" -out "$dir/localhost.pem" 2>/dev/null
  openssl pkcs12 -export -in "$dir/localhost.pem" -inkey "$dir/localhost.key" -out "$dir/localhost.pfx" -passout pass: \
    -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1
fi
cert-sync --user "$dir/localhost.pem" >/dev/null
