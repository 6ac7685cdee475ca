#!/usr/bin/env bash
# Starts the result-entry site: MariaDB, the schema, the build, fastcgi-mono-server4 and nginx on 127.0.0.1:8080.
set -e
cd "$(dirname "$0")"
mkdir -p .run
mysqladmin ping >/dev/null 2>&1 || service mariadb start
mysql < src/App_Data/schema.sql
dotnet build src/App.vbproj
nohup fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 > .run/fastcgi.log 2>&1 &
echo $! > .run/fastcgi.pid
nginx -p "$PWD/" -c nginx.conf
for i in $(seq 60); do
    curl -s -o /dev/null http://127.0.0.1:8080/Login.aspx && break
    sleep 1
done
echo "http://127.0.0.1:8080/resultentry.aspx"
