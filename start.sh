#!/usr/bin/env bash
# Starts Motamo from its output folder, once test.sh has built it; under Xvfb where there is no
# display.
set -euo pipefail
top="$(cd "$(dirname "$0")" && pwd)"
bash "$top/printer.sh"
cd "$top/src/bin/Debug/net48"
export MONO_IOMAP=all MONO_HELP_VIEWER=xchm FONTCONFIG_FILE="$PWD/fonts.conf"
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1024x768x24" mono Motamo.exe "$@"
fi
exec mono Motamo.exe "$@"
