#!/usr/bin/env bash
# Stand-in trust for the suite's servers: a throwaway certificate authority made on this machine,
# trusted by the system and by Mono (ca-certificates-mono), and a certificate from it for the
# names given, which /etc/hosts points at 127.0.0.1. Files go to stubs/run/ (not in git).
#   bash stubs/ca.sh NAME [NAME...]   -> stubs/run/NAME.crt and stubs/run/NAME.key for the first NAME
set -euo pipefail
run="$(cd "$(dirname "$0")" && pwd)/run"
mkdir -p "$run"
if [ ! -f "$run/ca.crt" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 30 -subj "/CN=Suite test CA" \
    -keyout "$run/ca.key" -out "$run/ca.crt" 2>/dev/null
fi
if ! cmp -s "$run/ca.crt" /usr/local/share/ca-certificates/suite-test-ca.crt; then
  cp "$run/ca.crt" /usr/local/share/ca-certificates/suite-test-ca.crt
  update-ca-certificates >/dev/null 2>&1
fi
san=$(printf 'DNS:%s,' "$@"); san=${san%,}
openssl req -newkey rsa:2048 -nodes -subj "/CN=$1" -keyout "$run/$1.key" -out "$run/$1.csr" 2>/dev/null
openssl x509 -req -in "$run/$1.csr" -CA "$run/ca.crt" -CAkey "$run/ca.key" -CAcreateserial -days 30 \
  -extfile <(printf 'subjectAltName=%s\nextendedKeyUsage=serverAuth\n' "$san") -out "$run/$1.crt" 2>/dev/null
for name in "$@"; do
  grep -qE "^127\.0\.0\.1[[:space:]]+$name\$" /etc/hosts || echo "127.0.0.1 $name" >> /etc/hosts
done
