#!/usr/bin/env bash
# Starts (or with "stop", stops) the stand-in update server for updates.example and
# downloads.example: nginx from Debian's packages on 127.0.0.1, http on port 80 and https on 443,
# with a certificate from stubs/ca.sh. It serves whatever is put in stubs/run/www/.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
run="$here/run"
pidfile=/var/lib/suite-test-ca/nginx.pid
# One server a machine: the one whose pid nginx recorded, from whichever checkout, goes; no other.
if [ -f "$pidfile" ]; then
  pid=$(cat "$pidfile")
  if kill "$pid" 2>/dev/null; then while kill -0 "$pid" 2>/dev/null; do sleep 0.1; done; fi
  rm -f "$pidfile"
fi
[ "${1:-start}" = stop ] && exit 0
bash "$here/ca.sh" updates.example downloads.example
mkdir -p "$run/www" "$run/nginx"
sed -e "s|@RUN@|$run|g" -e "s|@PID@|$pidfile|" "$here/nginx.conf" > "$run/nginx/nginx.conf"
nginx -p "$run/nginx" -c "$run/nginx/nginx.conf"
