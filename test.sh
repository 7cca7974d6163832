#!/usr/bin/env bash
# Builds the site, starts it on a fresh PIN store and runs the tests against it.
set -e
cd "$(dirname "$0")"
port=${PORT:-8090}
rm -f src/App_Data/scramblepad.db
./start.sh "$port"
trap './start.sh "$port" stop' EXIT
SCRAMBLEPAD_SITE=http://127.0.0.1:$port dotnet test tests
