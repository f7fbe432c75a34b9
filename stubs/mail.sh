#!/usr/bin/env bash
# Starts (or with "stop", stops) the stand-in mail server of stubs/smtp.py for smtp.gmail.com on
# 127.0.0.1:587. Received messages land in stubs/run/mail/.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
pidfile=/var/lib/suite-test-ca/smtp.pid
# One server a machine: the one whose pid was recorded, from whichever checkout, goes; no other.
if [ -f "$pidfile" ]; then
  pid=$(cat "$pidfile")
  if kill "$pid" 2>/dev/null; then while kill -0 "$pid" 2>/dev/null; do sleep 0.1; done; fi
  rm -f "$pidfile"
fi
[ "${1:-start}" = stop ] && exit 0
bash "$here/ca.sh" smtp.gmail.com
nohup /usr/bin/python3 "$here/smtp.py" "$here/run/smtp.gmail.com.crt" "$here/run/smtp.gmail.com.key" "$here/run/mail" \
  > "$here/run/smtp.log" 2>&1 &
echo $! > "$pidfile"
for _ in $(seq 50); do grep -q listening "$here/run/smtp.log" && exit 0; sleep 0.1; done
cat "$here/run/smtp.log"; exit 1
