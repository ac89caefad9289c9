#!/usr/bin/env bash
# Builds the site and its tests, serves the site on loopback with start.sh, runs the tests against
# it and stops it; exits non-zero when a test fails. WEB_PORT and FASTCGI_PORT set the ports.
set -e
cd "$(dirname "$0")"
export WEB_PORT=${WEB_PORT:-8088} FASTCGI_PORT=${FASTCGI_PORT:-9088}
url=http://127.0.0.1:$WEB_PORT/passwords/shared/manualotpdetails.aspx

dotnet build tests/DialogTests.vbproj -nologo -v quiet
mkdir -p .run
./start.sh > .run/site.log 2>&1 &
site=$!
trap 'kill $site 2>/dev/null; wait $site 2>/dev/null || true' EXIT
for i in $(seq 120); do
    curl -s -o /dev/null --max-time 30 "$url" && break
    kill -0 $site 2>/dev/null || { cat .run/site.log; exit 1; }
    sleep 1
done

OTP_SITE_URL=http://127.0.0.1:$WEB_PORT dotnet test tests/DialogTests.vbproj --no-build -nologo
