#!/bin/bash
# Builds the page and its tests, serves two copies of the site on fresh databases (as shipped on
# 8081, and as a forms-based install on a passive node on 8082), and runs the tests against them.
set -e
cd "$(dirname "$0")"
./build.sh --tests
work=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$work"' EXIT
for site in shipped locked; do
    cp -r src "$work/$site"
    rm -f "$work/$site"/App_Data/*.db
    cat src/App_Data/schema.sql stubs/sample-data.sql | sqlite3 "$work/$site/App_Data/app.db"
done
sed -i -E 's/key="(FormsBasedAuthentication|PassiveNode)" value="False"/key="\1" value="True"/' "$work/locked/web.config"
stubs/serve.sh "$work/shipped" 8081 > "$work/shipped.log" 2>&1 &
stubs/serve.sh "$work/locked" 8082 > "$work/locked.log" 2>&1 &
for port in 8081 8082; do
    for i in $(seq 60); do
        [ "$(curl -s -o /dev/null -w '%{http_code}' http://127.0.0.1:$port/)" = 401 ] && break
        sleep 0.5
    done
done
SITE_URL=http://127.0.0.1:8081 LOCKED_SITE_URL=http://127.0.0.1:8082 \
    mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Tests.dll
