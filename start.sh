#!/usr/bin/env bash
# Starts the program on the X display :99 after the local services: on the first start it makes the
# database (from the shipped schema) and puts the user manual in ~/KundenOffline/, and writes the
# registry values the installer would set, pointing at the local services. Mono keeps
# HKEY_LOCAL_MACHINE as XML files below $MONO_REGISTRY_PATH (default /etc/mono/registry).
set -e
cd "$(dirname "$0")"
R=$PWD
./services.sh
D=$HOME/KundenOffline/
mkdir -p "${D}export"
[ -f "${D}ELDEDEXAuft.mdb" ] || sqlite3 "${D}ELDEDEXAuft.mdb" < 003_KundenOffline/src/ELDEDEXAuft.sql
[ -f "${D}kundofflv2_benutzerhandbuch.pdf" ] || cp 003_KundenOffline/src/kundofflv2_benutzerhandbuch.pdf "$D"
K=${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine/software/kundenoffline
if [ ! -f "$K/values.xml" ]; then
  mkdir -p "$K"
  {
    echo "<values>"
    while IFS='|' read -r n v; do echo "<value name=\"$n\" type=\"string\">$v</value>"; done <<EOF
DatenDB|ELDEDEXAuft.mdb
DatenPfad|$D
ExpPfad|${D}export/
KundNr|4711
FtpServer|127.0.0.1
FtpUser|kunde
FtpPfad|/srv/kunden/sftp
FtpProxy|
SmtpSrv|127.0.0.1
SmtpPort|2525
SmtpAbs|versand@localhost
SmtpUser|
SmtpSSL|False
EOF
    echo "</values>"
  } > "$K/values.xml"
fi
dotnet build 003_KundenOffline/src/KundenOffline.vbproj -c Release -nologo -v q
cd 003_KundenOffline/src/bin/Release/net48
DISPLAY=:99 MONO_IOMAP=all LANG=de_DE.UTF-8 PATH="$R/stubs:$PATH" exec mono KundenOffline.exe
