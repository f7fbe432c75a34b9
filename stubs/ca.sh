#!/usr/bin/env bash
# Stand-in trust for the suite's servers: a throwaway certificate authority made on this machine,
# trusted by the system and by Mono (ca-certificates-mono), and a certificate from it for the
# names given, which /etc/hosts points at 127.0.0.1. The authority is kept for the machine in
# /var/lib/suite-test-ca, so every checkout uses the one that Mono trusts; the certificates go to
# stubs/run/ (not in git).
#   bash stubs/ca.sh NAME [NAME...]   -> stubs/run/NAME.crt and stubs/run/NAME.key for the first NAME
set -euo pipefail
run="$(cd "$(dirname "$0")" && pwd)/run"
ca=/var/lib/suite-test-ca
mkdir -p "$run" "$ca"
if [ ! -f "$ca/ca.crt" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 365 -subj "/CN=Suite test CA $(date +%s)" \
    -keyout "$ca/ca.key" -out "$ca/ca.crt" 2>/dev/null
fi
if ! cmp -s "$ca/ca.crt" /usr/local/share/ca-certificates/suite-test-ca.crt; then
  cp "$ca/ca.crt" /usr/local/share/ca-certificates/suite-test-ca.crt
  update-ca-certificates >/dev/null 2>&1
fi
san=$(printf 'DNS:%s,' "$@"); san=${san%,}
openssl req -newkey rsa:2048 -nodes -subj "/CN=$1" -keyout "$run/$1.key" -out "$run/$1.csr" 2>/dev/null
openssl x509 -req -in "$run/$1.csr" -CA "$ca/ca.crt" -CAkey "$ca/ca.key" -CAcreateserial -days 30 \
  -extfile <(printf 'subjectAltName=%s\nextendedKeyUsage=serverAuth\n' "$san") -out "$run/$1.crt" 2>/dev/null
for name in "$@"; do
  grep -qE "^127\.0\.0\.1[[:space:]]+$name\$" /etc/hosts || echo "127.0.0.1 $name" >> /etc/hosts
done
