#!/usr/bin/env bash
# Builds the site and serves it on 127.0.0.1:${PORT:-8080}; with a command, runs it while the site is up.
set -e
cd "$(dirname "$0")"
PORT=${PORT:-8080}
export PORT SITE_URL=http://127.0.0.1:$PORT/
dotnet build src -nologo -v q
dir=$(mktemp -d)
trap 'kill $(cat "$dir/nginx.pid") $mono 2>/dev/null; rm -rf "$dir"' EXIT
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=unix:"$dir/mono.sock" >"$dir/mono.log" 2>&1 &
mono=$!
sed "s|@PORT@|$PORT|; s|@ROOT@|$PWD/src|; s|@DIR@|$dir|" nginx.conf >"$dir/nginx.conf"
nginx -p "$dir" -e "$dir/error.log" -c "$dir/nginx.conf" -g "pid $dir/nginx.pid; user root;"
tries=0
until curl -sf -o /dev/null "$SITE_URL"; do
  (( ++tries < 120 )) || { cat "$dir"/*.log; exit 1; }
  sleep 1
done
if [ $# -eq 0 ]; then echo "Serving $SITE_URL"; wait $mono; else "$@"; fi
