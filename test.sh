#!/usr/bin/env bash
# Builds and starts the site with start.sh, runs the tests in tests/ against it, then stops what it started.
set -e
cd "$(dirname "$0")"
mysqladmin ping >/dev/null 2>&1 && db_was_up=1
stop() {
    nginx -p "$PWD/" -c nginx.conf -s stop 2>/dev/null || true
    kill "$(cat .run/fastcgi.pid 2>/dev/null)" 2>/dev/null || true
    [ -n "$db_was_up" ] || service mariadb stop
}
trap stop EXIT
./start.sh
dotnet test tests/Tests.vbproj
