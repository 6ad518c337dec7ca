#!/usr/bin/env bash
# Builds the program if needed and starts it under Mono with the stand-in printer, on a virtual
# display where there is none.
set -euo pipefail
cd "$(dirname "$0")"
exe=AcchakuHagakiMaker/src/bin/Debug/AcchakuHagakiMaker.exe
[ -f "$exe" ] || dotnet build AcchakuHagakiMaker.sln -nologo -v q
source stubs/printer/start.sh >/dev/null
export MONO_IOMAP=all
# No browser on this machine: links go to the stand-in in stubs/browser.
command -v xdg-open >/dev/null || export PATH="$PWD/stubs/browser:$PATH"
export FONTCONFIG_FILE="$PWD/stubs/fonts/fonts.conf"
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe" "$@"; fi
exec mono "$exe" "$@"
