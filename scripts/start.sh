#!/usr/bin/env bash
# Starts SELL: MariaDB and the FTP server when they are not running, then the program from the
# folder of SELL.exe, with the Italian culture, under Xvfb when there is no display.
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
bash "$here/scripts/services.sh"
[ -f "$here/src/bin/Release/net48/SELL.exe" ] || dotnet build "$here/src/SELL.vbproj" -c Release -nologo -v q
cd "$here/src/bin/Release/net48"
export LANG=it_IT.UTF-8
if [ -n "${DISPLAY:-}" ]; then
  exec mono SELL.exe
else
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono SELL.exe
fi
