#!/usr/bin/env bash
# Makes a self-signed certificate for https on localhost (once), has Mono trust it, and hands it
# to Mono's HttpListener for the stand-ins' ports. Run as root (it updates the CA store).
set -e
dir="${BELREZO_CERT_DIR:-$HOME/.belrezo-cert}"
mkdir -p "$dir"
# Mono's listener reads the key's parts at fixed widths and gets no key where the private exponent
# is shorter than 256 bytes as DER, or exponent1, exponent2 or the coefficient shorter than 128:
# such a key is made anew.
kort() {
  openssl rsa -in "$dir/localhost.key" -traditional -outform DER 2>/dev/null | openssl asn1parse -inform DER |
    awk '/INTEGER/ { n++; sub(/.*l= */, ""); if ((n == 4 && $1 < 256) || (n >= 7 && $1 < 128)) k = 1 } END { exit !k }'
}
while [ ! -f "$dir/localhost.crt" ] || kort; do
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=localhost" \
    -addext "subjectAltName=DNS:localhost" -keyout "$dir/localhost.key" -out "$dir/localhost.crt" 2>/dev/null
done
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
