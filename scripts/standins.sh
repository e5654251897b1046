#!/usr/bin/env bash
# Starts the local stand-ins (stubs/) that the programs and tests call, if not running yet.
set -euo pipefail
cd "$(dirname "$0")/.."
start() { # name exe args...
    local name=$1 exe=$2; shift 2
    [ -f "$exe" ] || return 0
    if ! pgrep -f "$(basename "$exe")" >/dev/null; then
        nohup mono "$exe" "$@" >"/tmp/$name.log" 2>&1 &
        sleep 1
    fi
}
start agencyserver stubs/AgencyServer/bin/Debug/AgencyServer.exe 8095
if ! pgrep -f "http.server 8096" >/dev/null; then
    nohup python3 -m http.server 8096 --bind 127.0.0.1 --directory stubs/UpdateServer >/tmp/updateserver.log 2>&1 &
fi
