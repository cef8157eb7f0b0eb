#!/usr/bin/env bash
# Builds and starts the site on a fresh database, runs the tests against it, and stops it.
set -euo pipefail
cd "$(dirname "$0")/.."
bash site/start.sh
trap 'bash site/stop.sh' EXIT
dotnet test tests/Tests.vbproj -nologo
