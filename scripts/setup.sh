#!/usr/bin/env bash
# Installs what the build, the tests and the programs need on a Debian machine
# (the .NET SDK is expected on PATH), then restores and builds everything.
set -euo pipefail
cd "$(dirname "$0")/.."
need=()
for p in mono-complete xvfb xauth postgresql odbc-postgresql unixodbc openssl; do
    dpkg -s "$p" >/dev/null 2>&1 || need+=("$p")
done
if [ ${#need[@]} -gt 0 ]; then
    SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo
    $SUDO apt-get update -qq
    DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq --no-install-recommends "${need[@]}"
fi
dotnet build CyriNex.slnx -nologo -v q
