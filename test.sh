#!/usr/bin/env bash
# Installs what the build needs, builds the site and runs its tests.
set -euo pipefail
cd "$(dirname "$0")"
./build.sh
dotnet test tests/Tests.vbproj
