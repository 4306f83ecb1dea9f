#!/usr/bin/env bash
# Installs each Debian package that is missing (mono-complete, xvfb, mariadb-server, socat, cups, gcc, x11-utils),
# builds the program, the maker-library stand-ins, the vendor server stand-in and the tests, then runs the tests
# under Xvfb against a fresh test database.
set -euo pipefail
cd "$(dirname "$0")"
missing=$(for p in mono-complete xvfb xauth mariadb-server socat cups printer-driver-cups-pdf gcc x11-utils; do
  [ "$(dpkg-query -W -f='${Status}' "$p" 2>/dev/null)" = "install ok installed" ] || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
export MONO_IOMAP=all
dotnet build -nologo -v q -clp:ErrorsOnly stubs/VendorServer/VendorServer.vbproj
dotnet build -nologo -v q -clp:ErrorsOnly tests/AMS.Tests.vbproj
out=tests/bin/Debug
bash db-setup.sh >/dev/null
export AMS_TEST_DB=${AMS_TEST_DB:-amstest}
mariadb -e "DROP DATABASE IF EXISTS $AMS_TEST_DB"
bash db-setup.sh "$AMS_TEST_DB" "$AMS_TEST_DB" ""
rm -f "$out/DBS/AppConfig.xml"
. stubs/standins.sh "$out"
cd "$out"
xvfb-run -a env LD_PRELOAD="$PWD/ptymodem.so" mono xunit.console.exe AMS.Tests.dll -noshadow -parallel none -appdomains denied "$@"
