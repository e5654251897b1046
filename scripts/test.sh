#!/usr/bin/env bash
# The one command: installs what is needed, builds everything, starts the database and the
# stand-ins, and runs the tests under Xvfb on Mono.
set -euo pipefail
cd "$(dirname "$0")/.."
scripts/setup.sh
scripts/db.sh
scripts/erp.sh
[ -x scripts/standins.sh ] && scripts/standins.sh
export MONO_IOMAP=all LANG=es_ES.UTF-8
xvfb-run -a dotnet test CyriNex.slnx -nologo --no-build -m:1
