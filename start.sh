#!/bin/bash
# Builds the page, creates its database from the schema and the sample data when none exists,
# and serves it at http://127.0.0.1:8080/admin/addomains/edit.aspx?ADDomainID=1 until Ctrl-C.
set -e
cd "$(dirname "$0")"
./build.sh
if [ ! -f src/App_Data/app.db ]; then
    cat src/App_Data/schema.sql stubs/sample-data.sql | sqlite3 src/App_Data/app.db
fi
echo "Serving http://127.0.0.1:8080/admin/addomains/edit.aspx?ADDomainID=1 (Ctrl-C stops)"
exec stubs/serve.sh src 8080
