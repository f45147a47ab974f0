#!/usr/bin/env bash
# Installs what the build needs (Debian's Mono, FastCGI server and nginx; npm's jQuery) and builds the site into src/bin.
set -euo pipefail
cd "$(dirname "$0")"
if ! dpkg -s mono-complete mono-fastcgi-server4 nginx-light > /dev/null 2>&1; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete mono-fastcgi-server4 nginx-light
fi
npm ci --no-audit --no-fund
cp node_modules/jquery/jquery.min.js src/App_JScript/jquery-1.9.1.min.js
dotnet build src/App.vbproj
dotnet build examples/Examples.vbproj
