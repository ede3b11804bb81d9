#!/bin/bash
# Installs the Debian packages that the page, its host and its tests need (those missing only),
# then builds the page into src/bin/ and, with --tests, the tests into tests/bin/.
set -e
cd "$(dirname "$0")"
packages="mono-runtime mono-fastcgi-server4 libmono-system-web4.0-cil libmono-system-web-extensions4.0-cil
  libmono-system-data4.0-cil libmono-sqlite4.0-cil libsqlite3-0 sqlite3 nginx-light curl"
if ! dpkg -s $packages > /dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $packages > /dev/null
fi
dotnet build src/App.vbproj -nologo -v quiet
if [ "$1" = "--tests" ]; then dotnet build tests/Tests.vbproj -nologo -v quiet; fi
