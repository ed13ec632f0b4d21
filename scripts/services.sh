#!/usr/bin/env bash
# Installs and starts what the program and its tests need: Mono, Xvfb, MariaDB (the database),
# CUPS with its PDF printer (the printer). Run as root; idempotent.
set -euo pipefail
cd "$(dirname "$0")/.."

pkgs="mono-complete xvfb xauth mariadb-server cups printer-driver-cups-pdf fonts-wqy-microhei"
missing=$(for p in $pkgs; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi

# MariaDB, with the database and user of the connection setting in src/App.config
conn=$(grep -o 'connectionString="[^"]*"' src/App.config)
setting() { echo "$conn" | grep -o "$1=[^;\"]*" | cut -d= -f2; }
db=$(setting Database); user=$(setting "User ID"); password=$(setting Password)
if ! mysqladmin ping >/dev/null 2>&1; then
    mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
    (mysqld_safe >/dev/null 2>&1 &)
    for _ in $(seq 60); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
fi
mysql -e "CREATE DATABASE IF NOT EXISTS \`$db\` CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS '$user'@'localhost' IDENTIFIED BY '$password';
GRANT ALL ON \`$db\`.* TO '$user'@'localhost';"
# Access read a backslash in a quoted text as itself
mysql -e "SET GLOBAL sql_mode=CONCAT(@@GLOBAL.sql_mode, ',NO_BACKSLASH_ESCAPES')"
mysql "$db" < src/schema.sql

# CUPS, with the PDF printer as the default
if ! pgrep -x cupsd >/dev/null; then
    cupsd
    for _ in $(seq 30); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
fi
lpadmin -d PDF
