#!/usr/bin/env bash
# Starts the packing program with everything it talks to here: MariaDB, PostgreSQL, the label-printer
# queues and the stand-ins under stubs/ (see README). Without a display it runs under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
source scripts/services.sh
start_all
dotnet build 002_SalesPackingMESAPIProject/src -nologo -v q -clp:ErrorsOnly
cd 002_SalesPackingMESAPIProject/src/bin/Debug/net48
export "${PROGRAM_ENV[@]}"
if [ -n "${DISPLAY:-}" ]; then exec mono SalesPackingMESAPIProject.exe; fi
exec xvfb-run -a -s "-screen 0 1920x1080x24" mono SalesPackingMESAPIProject.exe
