#!/usr/bin/env bash
# Builds and tests the screen on a clean checkout: installs what it needs, starts PostgreSQL and
# the site (start.sh), lays the schema anew, and runs the tests in tests/ against the running site.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
if ! command -v chromium >/dev/null || ! command -v chromedriver >/dev/null; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y chromium chromium-driver
fi
"$root/start.sh"
PGPASSWORD=lab psql -h 127.0.0.1 -U lab lab -q -v ON_ERROR_STOP=1 -c "drop schema public cascade; create schema public;" -f "$root/db/schema.sql"
dotnet test "$root/tests/Tests.vbproj" -nologo
