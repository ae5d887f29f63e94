#!/bin/bash
# The replacement for the exam service, for running and testing the program here: starts the built server on 127.0.0.1:PORT in the background.
# Usage: run.sh PORT [CERT_FOLDER]; then run the program with http_proxy=http://127.0.0.1:PORT. Stop it with: kill $(cat CERT_FOLDER/server-PORT.pid)
set -e
port="${1:?usage: run.sh PORT [CERT_FOLDER]}"
dir="${2:-$HOME/.azmoongir}"
here="$(cd "$(dirname "$0")" && pwd)"
exe="$here/bin/Release/net48/Server.exe"
[ -f "$exe" ] || exe="$here/bin/Debug/net48/Server.exe"
"$here/make-cert.sh" "$dir"
log="$dir/server-$port.log"
mono "$exe" "$port" "$here/data.json" "$dir/cert.pfx" >"$log" 2>&1 &
pid=$!
for i in $(seq 200); do
  if grep -q "^listening on" "$log"; then echo "$pid" >"$dir/server-$port.pid"; echo "listening on 127.0.0.1:$port (pid $pid)"; exit 0; fi
  kill -0 "$pid" 2>/dev/null || break
  sleep 0.1
done
cat "$log" >&2
exit 1
