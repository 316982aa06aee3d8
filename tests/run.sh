#!/usr/bin/env bash
# Builds and starts the site with start.sh, runs the tests against it, then stops the site.
set -eu
cd "$(dirname "$0")/.."
mkdir -p .run
bash start.sh > .run/site.log 2>&1 &
site=$!
trap 'kill $site; wait $site 2>/dev/null || true' EXIT
for _ in $(seq 120); do
  curl -sf -o /dev/null http://127.0.0.1:8080/IP/ParameterSettings.aspx && break
  kill -0 $site 2>/dev/null || { cat .run/site.log; exit 1; }
  sleep 2
done
dotnet test tests/ParameterSettings.Tests.vbproj
