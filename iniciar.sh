#!/bin/bash
# Starts the program as its users do, with what it needs on this machine: the SQL Server stand-in with
# the shipped database (created on first start), Xvfb when no display is set, and TorraLio.exe under Mono.
set -euo pipefail
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive MONO_IOMAP=all
PAQUETES="mono-complete xvfb xauth"
FALTAN=$(for p in $PAQUETES; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
[ -z "$FALTAN" ] || { apt-get update -qq && apt-get install -y -qq $FALTAN >/dev/null; }
[ -f 003_TorraLio/src/bin/Debug/net48/TorraLio.exe ] || dotnet build TorraLio.slnx -v q -nologo
DATOS=${TORRALIO_DATOS:-$HOME/.torralio/datos}
SERVIDOR=stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll
if [ ! -d "$DATOS" ]; then
  mkdir -p "$DATOS"
  dotnet $SERVIDOR --script 003_TorraLio/src/BaseDatos/TorraLio.sql --database TorraLio --data "$DATOS"
fi
dotnet $SERVIDOR 14330 --data "$DATOS" > "$DATOS/../sqlserver.log" 2>&1 &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
sleep 2
cd 003_TorraLio/src/bin/Debug/net48
if [ -z "${DISPLAY:-}" ]; then
  xvfb-run -a -s "-screen 0 1600x900x24" mono TorraLio.exe
else
  mono TorraLio.exe
fi
