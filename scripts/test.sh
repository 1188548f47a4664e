#!/usr/bin/env bash
# Installs what is missing (Debian packages), builds, starts the site and runs the tests.
set -euo pipefail
cd "$(dirname "$0")/.."
packages="mono-complete mono-fastcgi-server4 nginx-light postgresql curl"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
bash scripts/start.sh
dotnet test tests/App.Tests -nologo
