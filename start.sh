#!/bin/bash
# Builds the site and serves it at http://127.0.0.1:8080/ (nginx in front of Mono's FastCGI server).
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj
mkdir -p tmp
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 &
trap "kill $!" EXIT
nginx -p "$PWD" -c nginx.conf -e nginx-error.log
