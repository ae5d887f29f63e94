#!/bin/bash
# The replacement for the exam service, for running and testing the program here: makes its self-signed certificate (cert.pem, cert.pfx with an empty password) in folder $1 when missing, and has Mono trust it.
set -e
dir="${1:?usage: make-cert.sh FOLDER}"
mkdir -p "$dir"
cd "$dir"
if [ ! -f cert.pem ] || [ ! -f cert.pfx ] || ! openssl x509 -in cert.pem -noout -ext subjectAltName 2>/dev/null | grep -q exam-portal.example; then
  openssl req -x509 -newkey rsa:2048 -nodes -keyout key.pem -out cert.pem -days 3650 \
    -subj "/CN=exams.example/O=test $(date +%s%N)" -addext "subjectAltName=DNS:exams.example,DNS:exam-portal.example" 2>/dev/null
  # A subject of its own per certificate: cert-sync (btls store) names trusted files by subject hash.
  # Mono reads only the older PKCS#12 ciphers.
  openssl pkcs12 -export -in cert.pem -inkey key.pem -out cert.pfx -passout pass: \
    -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1
  rm -f key.pem
fi
if [ ! -f synced ] || [ cert.pem -nt synced ]; then
  cert-sync --user cert.pem >/dev/null && touch synced
fi
