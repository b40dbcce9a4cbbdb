#!/usr/bin/env bash
# Makes the test certificates of the stand-in's companies (see comprobantes.xml) in DIR/C:\FE\:
# self-signed, no password, -legacy so that Mono reads them. Usage: bash stubs/certs.sh DIR
set -e
fe="$1/C:\\FE\\"
mkdir -p "$fe"
tmp=$(mktemp -d)
while read -r empresa cuit; do
  [ -f "$fe/$empresa.pfx" ] && continue
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=$empresa/serialNumber=CUIT $cuit" \
    -keyout "$tmp/key.pem" -out "$tmp/cert.pem" 2>/dev/null
  openssl pkcs12 -export -legacy -passout pass: -inkey "$tmp/key.pem" -in "$tmp/cert.pem" -out "$fe/$empresa.pfx"
done <<LIST
Alfa 20123456786
Beta 30714567893
LIST
rm -rf "$tmp"
