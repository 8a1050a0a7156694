#!/usr/bin/env bash
# Builds BeltaTo and starts it here, under Mono, with the stand-ins of stubs/.
set -e
cd "$(dirname "$0")"
source stubs/services.sh
dotnet build src/BeltaTo.vbproj -c Release -v q -nologo
cd src/bin/Release/net48
exec mono BeltaTo.exe
