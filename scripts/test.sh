#!/usr/bin/env bash
# Installs what is missing (Debian and npm packages), builds the page, starts it with scripts/start.sh,
# runs the tests and stops what it started.
set -euo pipefail
cd "$(dirname "$0")/.."
missing=$(for p in mono-complete mono-fastcgi-server4 nginx-light postgresql llvm curl; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi
npm ci
dotnet build src/App.vbproj
trap 'bash scripts/stop.sh' EXIT
bash scripts/start.sh
dotnet test tests/IntubationDetails.Tests
