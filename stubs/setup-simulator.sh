#!/usr/bin/env bash
# Stand-in for the flight simulator's installation, which these machines don't have: builds the
# stand-in "Falcon BMS.exe" (simulator-exe/) into simulator/Bin/x64, beside the four config files
# of simulator/User/Config, and registers simulator/ in Mono's registry as "Falcon BMS 4.37".
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/simulator-exe" -nologo -v q -o "$here/simulator/Bin/x64"
mono "$here/simulator/Bin/x64/Falcon BMS.exe" /register
