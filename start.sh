#!/bin/sh
# Builds OhMemo and starts it on $DISPLAY under Mono, with the stand-ins from stubs/:
# libuxtheme.so beside OhMemo.exe, the update server on 127.0.0.1 as the HTTP proxy, fonts.conf.
set -e
cd "$(dirname "$0")"
dotnet build src/OhMemo.vbproj -nologo -v q -o build/ohmemo
dotnet build stubs/UpdateServer/UpdateServer.vbproj -nologo -v q -o build/update-server
port=${UPDATE_SERVER_PORT:-8765}
mono build/update-server/UpdateServer.exe "$port" stubs/UpdateServer &
server=$!
trap 'kill $server' EXIT
FONTCONFIG_FILE=$PWD/stubs/fonts.conf http_proxy=http://127.0.0.1:$port MONO_IOMAP=all mono build/ohmemo/OhMemo.exe
