#!/usr/bin/env bash
# Makes a self-signed certificate for https on localhost (once), has Mono trust it, and hands it
# to Mono's HttpListener for the stand-ins' ports. Run as root (it updates the CA store).
set -e
dir="${BELREZO_CERT_DIR:-$HOME/.belrezo-cert}"
mkdir -p "$dir"
if [ ! -f "$dir/localhost.crt" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=localhost" \
    -addext "subjectAltName=DNS:localhost" -keyout "$dir/localhost.key" -out "$dir/localhost.crt" 2>/dev/null
fi
if ! cmp -s "$dir/localhost.crt" /usr/local/share/ca-certificates/belrezo-localhost.crt; then
  cp "$dir/localhost.crt" /usr/local/share/ca-certificates/belrezo-localhost.crt
  update-ca-certificates >/dev/null 2>&1 || true
  cert-sync /etc/ssl/certs/ca-certificates.crt >/dev/null 2>&1 || true
fi
listener="${XDG_CONFIG_HOME:-$HOME/.config}/.mono/httplistener"
mkdir -p "$listener"
for port in 8443 8444; do
  openssl x509 -in "$dir/localhost.crt" -outform DER -out "$listener/$port.cer"
  openssl rsa -in "$dir/localhost.key" -outform PVK -pvk-none -out "$listener/$port.pvk" 2>/dev/null
done
