#!/usr/bin/env bash
# Builds the site and serves it on loopback until stopped: fastcgi-mono-server4 runs the page,
# nginx passes requests to it. WEB_PORT and FASTCGI_PORT set the ports.
set -e
cd "$(dirname "$0")"
root=$PWD
WEB_PORT=${WEB_PORT:-8088}
FASTCGI_PORT=${FASTCGI_PORT:-9088}

dotnet build src/App.vbproj -nologo -v quiet
mkdir -p .run
sed -e "s|@ROOT@|$root|g" -e "s|@WEB_PORT@|$WEB_PORT|g" -e "s|@FASTCGI_PORT@|$FASTCGI_PORT|g" nginx.conf > .run/nginx.conf

fastcgi-mono-server4 /applications=/:"$root/src/" /socket=tcp:127.0.0.1:$FASTCGI_PORT &
mono_pid=$!
nginx -p "$root/.run/" -c "$root/.run/nginx.conf" &
nginx_pid=$!
trap 'kill $nginx_pid $mono_pid 2>/dev/null' EXIT INT TERM

echo "The dialog: http://127.0.0.1:$WEB_PORT/passwords/shared/manualotpdetails.aspx"
echo "In the stand-in window: http://127.0.0.1:$WEB_PORT/stubs/RadWindow.html"
wait
