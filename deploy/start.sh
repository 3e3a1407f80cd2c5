#!/usr/bin/env bash
# Serves the site (built into src/) at http://127.0.0.1:PORT/ until stopped.
# Usage: deploy/start.sh [site folder, default src] [port, default 8080] [FastCGI port, default 9000]
set -e
here=$(cd "$(dirname "$0")" && pwd)
site=$(cd "${1:-$here/../src}" && pwd)
port=${2:-8080}
fcgi=${3:-9000}
run=$(mktemp -d)
chmod 755 "$run"  # nginx's workers write request bodies under it
sed -e "s|@PORT@|$port|; s|@FCGI@|$fcgi|; s|@RUN@|$run|" "$here/nginx.conf" > "$run/nginx.conf"
fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:"$fcgi" &
nginx -c "$run/nginx.conf" &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
echo "Old Registration: http://127.0.0.1:$port/Login.aspx?UserCode=..&HoCode=..&OpCounter=..&OPDCode=.."
wait
