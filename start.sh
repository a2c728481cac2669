#!/usr/bin/env bash
# Starts one part under mono on the user's display:
#   ./start.sh SimulationExam
#   ./start.sh CiscoConfProfSim MODE DEVICE    (MODE ro, ua, acl or mpls; DEVICE a dev_name)
# The database beside the exe is made from the part's schema when it is missing.
set -euo pipefail
cd "$(dirname "$0")"
part=$1
shift
source=$(echo 0*_"$part"/src)
dotnet build "$source" -nologo -v q -clp:ErrorsOnly
cd "$source/bin/Debug/net48"
[ -f "$part.mdb" ] || sqlite3 "$part.mdb" < "../../../$part.sql"
FONTCONFIG_FILE=$OLDPWD/fonts.conf exec mono "$part.exe" "$@"
