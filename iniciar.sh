#!/bin/bash
# Starts the program as its users do, with what it needs on this machine: the SQL Server stand-in with
# the shipped database (created on first start), the update FTP server, Xvfb when no display is set, and
# TorraLio.exe under Mono.
set -euo pipefail
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive MONO_IOMAP=all
PAQUETES="mono-complete xvfb xauth openbox python3-pyftpdlib"
FALTAN=$(for p in $PAQUETES; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
[ -z "$FALTAN" ] || { apt-get update -qq && apt-get install -y -qq $FALTAN >/dev/null; }
[ -f 003_TorraLio/src/bin/Debug/net48/TorraLio.exe ] || dotnet build TorraLio.slnx -v q -nologo
DATOS=$(realpath -m "${TORRALIO_DATOS:-$HOME/.torralio/datos}")
SERVIDOR=stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll
if [ ! -d "$DATOS" ]; then
  mkdir -p "$DATOS"
  dotnet $SERVIDOR --script 003_TorraLio/src/BaseDatos/TorraLio.sql --database TorraLio --data "$DATOS"
fi
dotnet $SERVIDOR 14330 --data "$DATOS" > "$DATOS/../sqlserver.log" 2>&1 &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
STUBS=$PWD/stubs
cd 003_TorraLio/src/bin/Debug/net48
# The update check reads VersionGP4.ini by FTP with the user the code sends; holding this exe's version, the
# program goes on to the login (TORRALIO_VERSION_FTP=another version shows the update panel instead).
# C:\Temp is where it lands (relative to the program folder under Mono).
FTP=$(dirname "$DATOS")/ftp
mkdir -p "$FTP/ActualizacionGP4" C:/Temp
echo "${TORRALIO_VERSION_FTP:-$(monodis --assembly TorraLio.exe | awk '/^Version:/{print $2}')}" > "$FTP/ActualizacionGP4/VersionGP4.ini"
sed -i 's#>actualizaciones.example<#>127.0.0.1:2121<#' TorraLio.exe.config
# The update download (modFTP) logs in as another user than the version check, so the server knows both.
/usr/bin/python3 - "$FTP" > "$FTP/../ftp.log" 2>&1 <<'PY' &
import sys
from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer
FTPHandler.authorizer = DummyAuthorizer()
FTPHandler.authorizer.add_user('actualizaciones@actualizaciones.example', '<FTP_PASSWORD>', sys.argv[1])
FTPHandler.authorizer.add_user('usuario@actualizaciones.example', 'FTP_PASSWORD_PLACEHOLDER', sys.argv[1])
FTPServer(('127.0.0.1', 2121), FTPHandler).serve_forever()
PY
# The other hosts on this machine (OpenAI, VeriFactu, Google Drive stand-ins; Google Calendar kept in a folder;
# the stored Google sign-in), with the addresses in TorraLio.exe.config pointed at them.
OTROS=$(dirname "$DATOS")
dotnet $STUBS/OpenAI/bin/Debug/net10.0/OpenAI.dll 8091 > "$OTROS/openai.log" 2>&1 &
dotnet $STUBS/VeriFactu/bin/Debug/net10.0/VeriFactu.dll 8092 "$OTROS/verifactu" > "$OTROS/verifactu.log" 2>&1 &
dotnet $STUBS/GoogleDrive/bin/Debug/net10.0/GoogleDrive.dll 8093 "$OTROS/drive" > "$OTROS/drive.log" 2>&1 &
dotnet $STUBS/GoogleDrive/bin/Debug/net10.0/GoogleDrive.dll credenciales . > /dev/null
mkdir -p "$OTROS/calendario/VEHICULOS"
sed -i -e 's#https://www.googleapis.com/drive/v3/#http://127.0.0.1:8093/drive/v3/#' -e "s#https://www.googleapis.com/calendar/v3/#file://$OTROS/calendario/#" \
  -e 's#https://api.openai.com/v1/#http://127.0.0.1:8091/v1/#' -e 's#https://api.verifacti.com/verifactu/#http://127.0.0.1:8092/verifactu/#' TorraLio.exe.config
sleep 2
if [ -z "${DISPLAY:-}" ]; then
  # A window manager gives Mono what Windows does: maximized windows and the Activated event the forms use.
  xvfb-run -a -s "-screen 0 1920x1080x24" sh -c 'openbox & mono TorraLio.exe'
else
  mono TorraLio.exe
fi
