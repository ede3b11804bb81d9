#!/bin/bash
# Serves a site folder as IIS would: nginx on 127.0.0.1:PORT with sign-in, in front of the
# FastCGI Mono server on 127.0.0.1:PORT+1000. Runs until stopped.
# Usage: stubs/serve.sh SITE_DIR PORT
set -e
site=$(cd "$1" && pwd)
port=$2
here=$(cd "$(dirname "$0")" && pwd)
run=$(mktemp -d)
chmod 755 "$run"; mkdir -p "$run/tmp"
cp "$here/htpasswd" "$run/"
sed -e "s|127.0.0.1:8080|127.0.0.1:$port|; s|127.0.0.1:9000|127.0.0.1:$((port + 1000))|; s|root SITE|root $site|" "$here/nginx.conf" > "$run/nginx.conf"
trap 'kill $(jobs -p) 2>/dev/null; rm -rf "$run"' EXIT
fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:$((port + 1000)) /printlog=False &
nginx -p "$run/" -c "$run/nginx.conf" -e stderr &
wait
