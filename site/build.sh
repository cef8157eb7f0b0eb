#!/usr/bin/env bash
# Installs what the build, the site and the tests need, then builds App.dll and its stand-ins into
# src/bin and puts jQuery where the page links it.
set -euo pipefail
cd "$(dirname "$0")/.."
packages="mono-devel libmono-system-web4.0-cil libmono-sqlite4.0-cil mono-fastcgi-server4 nginx-light sqlite3"
if ! dpkg -s $packages >/dev/null 2>&1; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q $packages
fi
npm install --no-audit --no-fund
mkdir -p src/App_JScript
cp node_modules/jquery/jquery.min.js src/App_JScript/jquery-1.9.1.min.js
dotnet build src/App.vbproj -nologo -v quiet
