#!/usr/bin/env bash
# Builds and starts the site on a fresh database made from the shipped schema and sample data:
# fastcgi-mono-server4 on 127.0.0.1:9580 behind nginx on http://127.0.0.1:8580/.
set -euo pipefail
cd "$(dirname "$0")/.."
bash site/build.sh
bash site/stop.sh
mkdir -p .site src/App_Data
rm -f src/App_Data/app.db
cat src/Database/schema.sql src/Database/sample.sql | sqlite3 src/App_Data/app.db
export MONO_IOMAP=all
nohup fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9580 > .site/mono.log 2>&1 &
echo $! > .site/mono.pid
nginx -p "$PWD/" -c site/nginx.conf
for i in $(seq 1 60); do
    curl -sf -o /dev/null "http://127.0.0.1:8580/logon.aspx" && break
    sleep 1
done
curl -sf -o /dev/null "http://127.0.0.1:8580/logon.aspx" || { echo "The site did not start: see .site/mono.log" >&2; bash site/stop.sh; exit 1; }
echo "Site started: open http://127.0.0.1:8580/logon.aspx?UserID=alice&CredentialID=1&CredentialPasswordID=1&NavFromAdmin=False&RemoteSessionCredentialsPermissions=True"
