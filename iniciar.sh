#!/bin/bash
# Starts the program as its users do, with what it needs on this machine: the SQL Server stand-in with
# the shipped database (created on first start), the update FTP server, the SMTP sink, the CUPS printer PDF,
# Xvfb when no display is set, and TorraLio.exe under Mono (started as TorraLio).
set -euo pipefail
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive MONO_IOMAP=all
PAQUETES="mono-complete xvfb xauth openbox python3-pyftpdlib python3-aiosmtpd cups printer-driver-cups-pdf"
FALTAN=$(for p in $PAQUETES; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
[ -z "$FALTAN" ] || { apt-get update -qq && apt-get install -y -qq $FALTAN >/dev/null; }
[ -f TorraLio/bin/Debug/net48/TorraLio ] || dotnet build TorraLio.slnx -v q -nologo
DATOS=$(realpath -m "${TORRALIO_DATOS:-$HOME/.torralio/datos}")
SERVIDOR=stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll
if [ ! -d "$DATOS" ]; then
  mkdir -p "$DATOS"
  dotnet $SERVIDOR --script TorraLio/BaseDatos/TorraLio.sql --database TorraLio --data "$DATOS"
fi
dotnet $SERVIDOR 14330 --data "$DATOS" > "$DATOS/../sqlserver.log" 2>&1 &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
STUBS=$PWD/stubs
cd TorraLio/bin/Debug/net48
# The update check reads VersionGP4.ini by FTP with the user the code sends; holding this exe's version, the
# program goes on to the login (TORRALIO_VERSION_FTP=another version shows the update panel instead).
FTP=$(dirname "$DATOS")/ftp
mkdir -p "$FTP/ActualizacionGP4"
# C:\Temp, where the version file and the release notes land, is this machine's temporary folder: the user's sRutaPDF
# (/tmp in the shipped user), where "Novedades" looks for them; the update itself lands in the user's temporary folder,
# /tmp too. The code also writes to C:\temp, c:\temp and c:\Temp (Unir PDFs,
# reports, the image gallery, e-invoices): under Mono each spelling is another folder, each the same /tmp.
for T in C:/Temp C:/temp c:/Temp c:/temp; do [ -L $T ] || { rm -rf $T; mkdir -p ${T%/*}; ln -s /tmp $T; }; done
# The database backups go to \\<server>\Temp\CopiaGPS, the SQL server's shared C:\Temp: the same folder, which the program (Mono,
# MONO_IOMAP) and the SQL Server stand-in open as /127.0.0.1,14330/Temp.
COMPARTIDA=/127.0.0.1,14330/Temp
[ -L $COMPARTIDA ] || { mkdir -p $COMPARTIDA; cp -r $COMPARTIDA/* /tmp/ 2>/dev/null || true; rm -rf $COMPARTIDA; ln -s /tmp $COMPARTIDA; }
echo "${TORRALIO_VERSION_FTP:-$(monodis --assembly TorraLio.exe | awk '/^Version:/{print $2}')}" > "$FTP/ActualizacionGP4/VersionGP4.ini"
# The update (ActualizacionGP4.exe, a plain file here: no Windows installer runs on this machine) and its release
# notes (a blank NovedadesGP4.docx) for the download of frmDescargarActu.
echo "TorraLio $(cat "$FTP/ActualizacionGP4/VersionGP4.ini")" > "$FTP/ActualizacionGP4/ActualizacionGP4.exe"
/usr/bin/python3 - "$FTP/ActualizacionGP4/NovedadesGP4.docx" <<'PY'
import sys, zipfile
W = 'http://schemas.openxmlformats.org/'
with zipfile.ZipFile(sys.argv[1], 'w') as z:
    z.writestr('[Content_Types].xml', '<?xml version="1.0" encoding="UTF-8"?><Types xmlns="%spackage/2006/content-types"><Default Extension="rels" ContentType="application/vnd.openxmlformats-package.relationships+xml"/><Default Extension="xml" ContentType="application/xml"/><Override PartName="/word/document.xml" ContentType="application/vnd.openxmlformats-officedocument.wordprocessingml.document.main+xml"/></Types>' % W)
    z.writestr('_rels/.rels', '<?xml version="1.0" encoding="UTF-8"?><Relationships xmlns="%spackage/2006/relationships"><Relationship Id="rId1" Type="%sofficeDocument/2006/relationships/officeDocument" Target="word/document.xml"/></Relationships>' % (W, W))
    z.writestr('word/document.xml', '<?xml version="1.0" encoding="UTF-8"?><w:document xmlns:w="%swordprocessingml/2006/main"><w:body><w:p/></w:body></w:document>' % W)
PY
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
# Printing: CUPS with the cups-pdf queue PDF (the printer named in the shipped user's settings) as the default
# destination; each printed document comes out as a PDF file in $HOME/PDF (cups-pdf.conf, "Out").
lpstat -r 2>/dev/null | grep -q "is running" || /usr/sbin/cupsd
for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
# E-mail: the SMTP sink on 127.0.0.1:2525 (the shipped user's sSMTP and nPuerto) keeps each message in a Maildir.
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox "$(dirname "$DATOS")/correo" > "$(dirname "$DATOS")/smtp.log" 2>&1 &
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
# Under Mono every copy of the program would be seen by the others as mono-sgen (Process.ProcessName reads the binary's name):
# TorraLio, the copy of Mono's binary that the build leaves beside TorraLio.exe, starts it so that each copy is seen as TorraLio.
if [ -z "${DISPLAY:-}" ]; then
  # A window manager gives Mono what Windows does: maximized windows and the Activated event the forms use.
  xvfb-run -a -s "-screen 0 1920x1080x24" sh -c 'openbox & ./TorraLio TorraLio.exe'
else
  ./TorraLio TorraLio.exe
fi
