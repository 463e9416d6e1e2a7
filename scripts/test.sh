#!/usr/bin/env bash
# Builds the site and runs all tests against it, starting it first where it is not running.
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/start.sh
dotnet test tests/SiteTests.vbproj
