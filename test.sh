#!/usr/bin/env bash
# Builds and serves the page with start.sh, runs the tests against it over HTTP, then stops it.
set -u
cd "$(dirname "$0")"
setsid bash start.sh > start.log 2>&1 &
server=$!
trap 'kill -- -$server 2>/dev/null' EXIT
for _ in $(seq 1800); do
    curl -sf -o /dev/null http://127.0.0.1:8080/EMR/EMROPDiagnosisLog.aspx && break
    kill -0 $server 2>/dev/null || { cat start.log; exit 1; }
    sleep 1
done
dotnet test tests
