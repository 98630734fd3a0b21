#!/bin/bash
# Builds the site, serves a copy of it with a fresh database on 127.0.0.1:8090 (the database of ./run.sh is left
# alone), runs the browser tests against it, stops it, and exits with the tests' status.
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj -nologo -v q
site=$(mktemp -d)
cp -r src/. "$site"
rm -rf "$site"/obj "$site"/App_Data/*.db "$site"/App_Data/*.log
cat src/App_Data/schema.sql stubs/sample-data.sql | sqlite3 "$site/App_Data/LabPortal.db"
host/serve.sh "$site" 8090 &
server=$!
trap 'kill $server; wait $server; rm -rf "$site"' EXIT
for i in $(seq 60); do curl -sf -o /dev/null http://127.0.0.1:8090/LP/LPLogin.aspx && break; sleep 1; done
LP_TEST_URL=http://127.0.0.1:8090 LP_TEST_DB="$site/App_Data/LabPortal.db" dotnet test tests/Tests.vbproj "$@"
