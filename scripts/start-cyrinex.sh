#!/usr/bin/env bash
# Starts CyriNex: builds it if needed, brings up the database and the stand-ins, then runs the
# program under Mono (under Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")/.."
[ -f CyriNex/src/bin/Debug/CyriNex.exe ] || scripts/setup.sh
scripts/db.sh
scripts/erp.sh
scripts/standins.sh
cd CyriNex/src/bin/Debug
# The import batch is also written to c:\syvovan (a folder beside the program here).
mkdir -p 'c:/syvovan'
export MONO_IOMAP=all LANG=es_ES.UTF-8
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a mono CyriNex.exe "$@"; fi
exec mono CyriNex.exe "$@"
