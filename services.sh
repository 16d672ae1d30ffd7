#!/bin/bash
# Starts the servers JalleZa needs on this machine (see README.md): MariaDB with JalleZa's database
# (JalleZa/src/schema.sql) and the user that App.config's connection string names, and the
# MQTT broker mosquitto, and CUPS with a PDF queue. Run as root; does what is still missing and can run again.
set -e
cd "$(dirname "$0")"
command -v mariadbd >/dev/null && command -v mosquitto >/dev/null && command -v lpadmin >/dev/null ||
    { echo "services.sh: install Debian's mariadb-server, mosquitto, cups and printer-driver-cups-pdf first"; exit 1; }

if ! mariadb-admin ping >/dev/null 2>&1; then
    service mariadb start >/dev/null
    for i in $(seq 50); do mariadb-admin ping >/dev/null 2>&1 && break; sleep 0.2; done
fi

# Database, user and password as the connection string in App.config gives them.
connection=$(grep -o 'connectionString="[^"]*"' JalleZa/src/App.config | head -1 | tr -d '"')
setting() { tr ';' '\n' <<<"${connection#connectionString=}" | sed -n "s/^$1=//p"; }
database=$(setting Database) user=$(setting Uid) password=$(setting Pwd)
mariadb < JalleZa/src/schema.sql
mariadb -e "CREATE USER IF NOT EXISTS '$user'@'localhost' IDENTIFIED BY '$password';
            GRANT ALL PRIVILEGES ON \`$database\`.* TO '$user'@'localhost';"

if ! (exec 3<>/dev/tcp/127.0.0.1/1883) 2>/dev/null; then
    mosquitto -d
    for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/1883) 2>/dev/null && break; sleep 0.1; done
fi

# CUPS with a PDF queue, the label printer's stand-in prints to (PDFs land in ~/PDF).
if ! lpstat -r 2>/dev/null | grep -q "scheduler is running"; then
    service cups start >/dev/null
    until lpstat -r 2>/dev/null | grep -q "scheduler is running"; do sleep 0.2; done
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
