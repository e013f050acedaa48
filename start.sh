#!/usr/bin/env bash
# Builds the site and serves it at http://127.0.0.1:8080/fd_rd_recknor_IBL.aspx until stopped.
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj -nologo -v quiet
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 &
trap 'kill $!' EXIT
nginx -p "$PWD/" -c nginx.conf
