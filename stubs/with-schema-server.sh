#!/usr/bin/env bash
# Runs a command with the schema server stand-in (SchemaServer/, beside this file) listening on
# this machine and http_proxy pointed at it, so that TCX Builder's request for the TCX schema is
# answered here. The stand-in is built before http_proxy is set. Port: SCHEMA_SERVER_PORT (8781).
set -e
here=$(cd "$(dirname "$0")" && pwd)
port=${SCHEMA_SERVER_PORT:-8781}
dotnet build -nologo -v q "$here/SchemaServer/SchemaServer.vbproj" >/dev/null
mono "$here/SchemaServer/bin/Debug/net48/SchemaServer.exe" "$port" &
trap "kill $! 2>/dev/null" EXIT
for i in $(seq 50); do (echo >"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.2; done
http_proxy=http://127.0.0.1:$port "$@"
