#!/usr/bin/env bash
# Builds the site if needed and serves it: fastcgi-mono-server4 behind nginx, both on 127.0.0.1.
# Usage: ./start.sh [PORT]  (default 8080). SITE_ROOT may name another copy of the site folder (default src/).
# Both servers stop when this script is ended.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
port=${1:-${PORT:-8080}}
dotnet build "$here/src/App.vbproj" -nologo -v quiet >/dev/null
site=$(cd "${SITE_ROOT:-$here/src}" && pwd)
scratch=$(mktemp -d)
chmod 755 "$scratch"  # nginx workers run as nobody and keep request bodies here
fastcgi_port=$(python3 -c 'import socket; s = socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])')
sed -e "s#@SCRATCH@#$scratch#g" -e "s#@PORT@#$port#g" -e "s#@SITE@#$site#g" -e "s#@FASTCGI_PORT@#$fastcgi_port#g" \
    "$here/nginx.conf" > "$scratch/nginx.conf"

MONO_IOMAP=all fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:"$fastcgi_port" > "$scratch/mono.log" 2>&1 &
mono_pid=$!
nginx -e "$scratch/error.log" -p "$scratch" -c "$scratch/nginx.conf" &
nginx_pid=$!
trap 'kill "$nginx_pid" "$mono_pid" 2>/dev/null; wait; rm -rf "$scratch"' EXIT
trap 'exit 0' INT TERM
echo "http://127.0.0.1:$port/admin/passwords/bulkpasswordresets.aspx"
wait -n
