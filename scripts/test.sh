#!/usr/bin/env bash
# Builds the site, serves a copy of it on its own port, runs the tests against it, stops the
# servers and returns the tests' exit status.
set -e
cd "$(dirname "$0")/.."
port=8090
dotnet build src/App.vbproj -nologo -v q
site=$(mktemp -d)
cp -r src/. "$site"
scripts/start.sh $port "$site" > "$site/server.log" 2>&1 &
server=$!
trap 'kill $server; wait $server; rm -rf "$site"' EXIT
for _ in $(seq 60); do
  curl -sf -o /dev/null "http://127.0.0.1:$port/Dietary/DietBookingNew.aspx" && break
  sleep 1
done
status=0
SITE_URL=http://127.0.0.1:$port SITE_DIR=$site dotnet test tests/DietBooking.Tests.vbproj || status=$?
[ $status = 0 ] || tail -n 30 "$site/server.log"
exit $status
