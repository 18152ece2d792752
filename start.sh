#!/bin/sh
# Builds FennoNex and the stand-in server (stubs/Server), starts the stand-in on localhost:8731,
# runs the program under Mono (in a virtual display when there is none) and stops the stand-in
# when the program ends.
set -e
cd "$(dirname "$0")"
dotnet build src/FennoNex.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/Server/FennoNexServer.vbproj -nologo -v q -clp:ErrorsOnly
mono stubs/Server/bin/Debug/net48/FennoNexServer.exe 8731 &
server=$!
trap 'kill $server' EXIT
sleep 2
cd src/bin/Debug/net48
if [ -n "$DISPLAY" ]; then mono FennoNex.exe; else xvfb-run -a mono FennoNex.exe; fi
