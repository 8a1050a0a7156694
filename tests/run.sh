#!/usr/bin/env bash
# Builds BeltaTo and its tests and runs them under Mono with the stand-ins of stubs/.
set -e
cd "$(dirname "$0")"
source ../stubs/services.sh
dotnet build BeltaTo.Tests.vbproj -c Release -v q -nologo
cd bin/Release/net48
set +e
mono xunit.console.exe BeltaTo.Tests.dll -noappdomain -parallel none -xml results.xml
code=$?
set -e
python3 - <<'P'
import xml.etree.ElementTree as ET
a = ET.parse("results.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors'))} failed")
P
exit $code
