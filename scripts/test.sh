#!/usr/bin/env bash
# Installs what is missing (as root), starts MariaDB and the FTP server, builds SELL and its tests
# and runs them under Xvfb with the Italian culture the code expects.
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
bash "$here/scripts/install.sh"
bash "$here/scripts/services.sh"
dotnet build "$here/tests/SELL.Tests.vbproj" -c Release -nologo -v q
cd "$here/tests/bin/Release/net48"
export LANG=it_IT.UTF-8
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/nunit.consolerunner/3.22.0/tools/nunit3-console.exe)
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" SELL.Tests.dll --inprocess --noresult
