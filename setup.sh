#!/bin/bash
# Installs what BranoLio needs on Debian and starts its services: the Firebird server (SYSDBA,
# password masterkey) with the database, CUPS with a default printer named PDF; then builds and starts
# the stand-in for the maker's web service. Run as root; running it again restarts Firebird and starts what is not running.
set -e
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive
apt-get update -q >/dev/null
apt-get install -y -q mono-complete xvfb openbox firebird3.0-server \
    cups printer-driver-cups-pdf poppler-utils >/dev/null

# Firebird: the password is set in the security database while no server holds it open.
pkill -x fbguard || true
pkill -x firebird || true
while pgrep -x firebird >/dev/null; do sleep 0.5; done
echo "create or alter user SYSDBA password 'masterkey';" | \
    isql-fb -q -user SYSDBA /var/lib/firebird/3.0/system/security3.fdb
/usr/sbin/fbguard -daemon -forever
sleep 2
DB=${BRANOLIO_DB:-/var/lib/firebird/3.0/data/branolio.fdb}
if [ ! -f "$DB" ]; then
    echo "create database 'localhost:$DB' user 'SYSDBA' password 'masterkey' default character set UTF8;" | isql-fb -q
    isql-fb -q -user SYSDBA -password masterkey -i BranoLio/db/BranoLio.sql "localhost:$DB"
fi

# CUPS with the cups-pdf printer as the default: printed pages land as PDF files in ~/PDF.
if ! pgrep -x cupsd >/dev/null; then
    /usr/sbin/cupsd
    sleep 1
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
fi
lpadmin -d PDF

# The build, and the stand-in for the maker's web service on http://localhost:8081/Service1.asmx.
dotnet build BranoLio.slnx -v q -nologo -clp:ErrorsOnly
if ! pgrep -f WelvaBexHost.exe >/dev/null; then
    nohup mono stubs/WelvaBex/bin/WelvaBexHost.exe > /tmp/welvabex.log 2>&1 &
    sleep 3
fi
echo "Database: localhost:$DB (SYSDBA / masterkey)"
