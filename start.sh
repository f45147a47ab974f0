#!/usr/bin/env bash
# Builds and serves the site on 127.0.0.1:$PORT (default 8080): nginx in front of fastcgi-mono-server4 on the web root src/.
set -euo pipefail
cd "$(dirname "$0")"
./build.sh
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-$((PORT + 1))}
run=$(mktemp -d)
chmod 755 "$run"
sed -e "s#@PORT@#$PORT#; s#@FASTCGI_PORT@#$FASTCGI_PORT#; s#@ROOT@#$PWD/src#; s#@RUN@#$run#g" nginx.conf > "$run/nginx.conf"
trap 'kill $(jobs -p) 2> /dev/null' EXIT
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:$FASTCGI_PORT > "$run/fastcgi.log" 2>&1 &
nginx -c "$run/nginx.conf" &
echo "Serving http://127.0.0.1:$PORT/examples/callingpage.aspx (logs in $run); Ctrl+C stops it."
wait
