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
# -noreset: the display stays up between the test hosts, which connect one after another.
xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" dotnet test CyriNex.slnx -nologo --no-build -m:1
