#!/usr/bin/env bash
# Starts the setup program CyriNexConfig under Mono (under Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")/.."
[ -f CyriNexConfig/src/bin/Debug/CyriNexConfig.exe ] || scripts/setup.sh
cd CyriNexConfig/src/bin/Debug
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a mono CyriNexConfig.exe "$@"; fi
exec mono CyriNexConfig.exe "$@"
