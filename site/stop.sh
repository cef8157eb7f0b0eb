#!/usr/bin/env bash
# Stops the site that site/start.sh started.
cd "$(dirname "$0")/.."
[ -f .site/nginx.pid ] && kill "$(cat .site/nginx.pid)" 2>/dev/null
[ -f .site/mono.pid ] && kill "$(cat .site/mono.pid)" 2>/dev/null
rm -f .site/nginx.pid .site/mono.pid
exit 0
