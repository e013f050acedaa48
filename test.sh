#!/usr/bin/env bash
# Builds and starts the site (start.sh), runs the tests against it, then stops what it started.
set -e
cd "$(dirname "$0")"
setsid bash start.sh &
site=$!
trap 'kill -- -$site' EXIT
curl -sf -o /dev/null --retry 90 --retry-delay 2 --retry-connrefused http://127.0.0.1:8080/fd_rd_recknor_IBL.aspx
dotnet test tests/Tests.vbproj
