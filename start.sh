#!/usr/bin/env bash
# Builds BeltaTo and starts it here, under Mono, with the stand-ins of stubs/.
set -e
cd "$(dirname "$0")"
source stubs/services.sh
dotnet build src/BeltaTo.vbproj -c Release -v q -nologo
cd src/bin/Release/net48
# The FTP server and the connection check point at the stand-in on this machine.
sed -i -e 's#<value>ftp.telritro.com.br</value>#<value>127.0.0.1:2121</value>#' \
       -e 's#<value>www.google.pt</value>#<value>127.0.0.1</value>#' BeltaTo.exe.config
# The stake's send code for Disparar Calendário, when BELTATO_CODIGO gives one.
[ -z "${BELTATO_CODIGO:-}" ] || sed -i "s#<value></value>#<value>$BELTATO_CODIGO</value>#" BeltaTo.exe.config
exec mono BeltaTo.exe
