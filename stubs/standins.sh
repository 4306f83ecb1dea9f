# Sets up the stand-ins for outside programs, servers and devices (see the README). Bash; source it:
#   . stubs/standins.sh [program folder, default src/bin/Debug]
_st=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd); _app=$(cd "${1:-$_st/../src/bin/Debug}" && pwd) || return 1
_port=${AMS_VENDOR_PORT:-18480}

# Vendor web services, reached through the proxy variables
if ! (exec 3<>/dev/tcp/127.0.0.1/$_port) 2>/dev/null; then
  (nohup mono "$_st/VendorServer/bin/Debug/VendorServer.exe" $_port "$_st/vendor" >/tmp/ams-vendorserver.log 2>&1 &)
  for _i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$_port) 2>/dev/null && break; sleep 0.2; done
fi
export http_proxy=http://127.0.0.1:$_port HTTP_PROXY=http://127.0.0.1:$_port no_proxy=localhost,127.0.0.1 NO_PROXY=localhost,127.0.0.1
case ":$PATH:" in *":$_st/bin:"*) ;; *) PATH=$_st/bin:$PATH ;; esac

# Excel's ProgId in Mono's registry (HKEY_CLASSES_ROOT\Excel.Application\CurVer)
_reg=${MONO_REGISTRY_PATH:-/etc/mono/registry}/ClassesRoot/excel.application/curver
mkdir -p "$_reg" && printf '<values>\n<value name=""\ntype="string">Excel.Application.16</value>\n</values>\n' >"$_reg/values.xml"

# The shared member's (mj) database, then mysqldump_<ver>.exe named from the server's version as the backup builds it
_db=$(grep '^mj|' "$_st/vendor/members.txt" | cut -d'|' -f3)
bash "$_st/../db-setup.sh" "$_db" mj ""
_ver=$(mysql -N -B -h 127.0.0.1 -u mj -e "SHOW VARIABLES LIKE 'version'" | cut -f2)
cp "$_st/bin/mysqldump.exe" "$_app/mysqldump_$(printf %.4s "$_ver" | tr -d .).exe"

# Empty PDA device folder (key PDA_DevicePath in DBS/AppConfig.xml, default <app>/PDA_DEVICE)
_dev=$(sed -n 's/.*key="PDA_DevicePath" value="\([^"]*\)".*/\1/p' "$_app/DBS/AppConfig.xml" 2>/dev/null || true)
_dev=${_dev//\\//}; mkdir -p "${_dev:-$_app/PDA_DEVICE}"
# Barcode label printer port: the preload library that answers a pseudo-terminal's modem-line requests (LD_PRELOAD)
[ "$_app/ptymodem.so" -nt "$_st/ptymodem.c" ] || gcc -shared -fPIC -o "$_app/ptymodem.so" "$_st/ptymodem.c" -ldl
# Card printer: CUPS with a CUPS-PDF queue as the default; each job becomes a PDF in the user's ~/PDF
if command -v lpadmin >/dev/null; then
  lpstat -r 2>/dev/null | grep -q "is running" || service cups start >/dev/null 2>&1 || true
  lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null || true
  lpadmin -d PDF || true
fi
unset _st _app _port _i _reg _db _ver _dev
