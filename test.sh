#!/usr/bin/env bash
# Builds the packing program with its stand-ins and runs all tests against the local servers
# (started here if they are not running). An argument picks tests by a regular expression on their names.
set -euo pipefail
cd "$(dirname "$0")"
source scripts/services.sh
start_all
dotnet build 002_SalesPackingMESAPIProject/Tests -nologo -v q -clp:ErrorsOnly
cd 002_SalesPackingMESAPIProject/Tests/bin/Debug/net48
env "${PROGRAM_ENV[@]}" xvfb-run -a -s "-screen 0 1920x1080x24" mono SalesPackingTests.exe "$@"
