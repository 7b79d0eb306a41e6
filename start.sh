#!/usr/bin/env bash
# Builds everything, starts the web server stand-in (stubs/webserver) on port ${STUB_PORT:-8077}
# with the newest version to download, then, with http_proxy pointing at it, the main program,
# or the updater with the argument "updater", from the program's folder.
set -e
cd "$(dirname "$0")"
dotnet build Autoskola.slnx
port=${STUB_PORT:-8077}
out=002_Autoskola7/src/bin/Debug/net48
stub=stubs/webserver/bin/Debug/net48
cp $out/Autoskola7.exe $stub/www/aktualizujautoskola7001.exe
mono $stub/WebServer.exe $port &
stub_pid=$!
trap 'kill $stub_pid' EXIT
sleep 1
cd $out
export http_proxy=http://127.0.0.1:$port
if [ "${1:-}" = updater ]; then mono aktualizujautoskola.exe; else mono Autoskola7.exe; fi
