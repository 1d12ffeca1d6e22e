#!/usr/bin/env bash
# Starts the site with ./start.sh on a spare port, waits until the page answers, runs the tests
# against it and stops the site again. Exits non-zero when the build or a test fails.
set -uo pipefail
cd "$(dirname "$0")"
PORT=${PORT:-18080}
export SITE_URL=http://127.0.0.1:$PORT
PORT=$PORT ./start.sh &
SITE=$!
trap 'kill $SITE 2>/dev/null; wait $SITE' EXIT
for _ in $(seq 120); do
  kill -0 $SITE 2>/dev/null || { echo "the site did not start"; exit 1; }
  curl -sf -o /dev/null "$SITE_URL/help/tips/tip7.aspx" && break
  sleep 1
done
dotnet test tests/Tip7.Tests.vbproj
