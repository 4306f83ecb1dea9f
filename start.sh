#!/usr/bin/env bash
# Starts the program: installs each Debian package that is missing, builds, starts MariaDB, creates the database
# mjams and its user when missing, sets up the stand-ins and runs AMS.exe from its folder (under Xvfb when there is
# no display).
set -euo pipefail
cd "$(dirname "$0")"
missing=$(for p in mono-complete xvfb xauth mariadb-server socat cups printer-driver-cups-pdf gcc x11-utils fonts-nanum; do
  [ "$(dpkg-query -W -f='${Status}' "$p" 2>/dev/null)" = "install ok installed" ] || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
export MONO_IOMAP=all
dotnet build -nologo -v q -clp:ErrorsOnly stubs/VendorServer/VendorServer.vbproj
dotnet build -nologo -v q -clp:ErrorsOnly src/AMS.vbproj
bash db-setup.sh
. stubs/standins.sh src/bin/Debug
cd src/bin/Debug
# The label printer's port: see stubs/ptymodem.c
if [ -n "${DISPLAY:-}" ]; then exec env LD_PRELOAD="$PWD/ptymodem.so" mono AMS.exe; else exec xvfb-run -a env LD_PRELOAD="$PWD/ptymodem.so" mono AMS.exe; fi
