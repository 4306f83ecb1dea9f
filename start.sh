#!/usr/bin/env bash
# Starts the program: installs what is missing, builds, starts MariaDB, creates the database mjams and its user
# when missing, sets up the stand-ins and runs AMS.exe from its folder (under Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v mariadb >/dev/null || ! command -v lpadmin >/dev/null; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb xauth mariadb-server socat cups printer-driver-cups-pdf fonts-nanum >/dev/null
fi
export MONO_IOMAP=all
dotnet build -nologo -v q -clp:ErrorsOnly stubs/VendorServer/VendorServer.vbproj
dotnet build -nologo -v q -clp:ErrorsOnly src/AMS.vbproj
bash db-setup.sh
. stubs/standins.sh src/bin/Debug
cd src/bin/Debug
if [ -n "${DISPLAY:-}" ]; then exec mono AMS.exe; else exec xvfb-run -a mono AMS.exe; fi
