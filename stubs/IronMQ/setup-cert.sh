#!/bin/sh
# Set-up for the IronMQ stand-in: makes a certificate for localhost in stubs/IronMQ/cert
# (localhost.pfx is what the stand-in serves) and adds it to the machine's trust and Mono's.
# Run once as root.
set -e
dir=$(cd "$(dirname "$0")" && pwd)/cert
mkdir -p "$dir"
cd "$dir"
openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=localhost" \
    -addext "subjectAltName=DNS:localhost,IP:127.0.0.1" -keyout localhost.key -out localhost.crt
openssl pkcs12 -export -in localhost.crt -inkey localhost.key -out localhost.pfx -passout pass: \
    -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1
cp localhost.crt /usr/local/share/ca-certificates/easyproxy-mq-localhost.crt
update-ca-certificates
cert-sync /etc/ssl/certs/ca-certificates.crt
