#!/bin/bash
# Builds the site, makes its database when it is missing, and serves it on 127.0.0.1:8080 until Ctrl-C.
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj -nologo -v q
[ -f src/App_Data/LabPortal.db ] || cat src/App_Data/schema.sql stubs/sample-data.sql | sqlite3 src/App_Data/LabPortal.db
echo "Sign in (stand-in): http://127.0.0.1:8080/LP/LPLogin.aspx?HoCode=H01&LPRHCode=RH01&LPDefUserCode=U01"
exec host/serve.sh src 8080
