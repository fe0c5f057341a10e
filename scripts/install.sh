#!/usr/bin/env bash
# Installs what SELL needs on Debian (as root; running it again changes nothing):
# Mono to run the net48 build, Xvfb, the on-screen keyboard, MariaDB with its ODBC driver
# registered under the name the code uses, and the FTP server.
set -euo pipefail
# The code writes table names in several cases and opens many connections that it leaves open;
# written before MariaDB is installed, so that a server the package starts has it already.
mkdir -p /etc/mysql/mariadb.conf.d
cat > /etc/mysql/mariadb.conf.d/90-sell.cnf <<'CNF'
[mysqld]
lower_case_table_names = 1
max_connections = 5000
wait_timeout = 600
CNF
pkgs="mono-complete xvfb xauth xvkbd imagemagick mariadb-server mariadb-client unixodbc odbc-mariadb python3-pyftpdlib"
missing=""
for p in $pkgs; do
  dpkg-query -W -f='${Status}' "$p" 2>/dev/null | grep -q "ok installed" || missing="$missing $p"
done
if [ -n "$missing" ]; then
  apt-get update -q
  DEBIAN_FRONTEND=noninteractive apt-get install -y -q $missing
fi
# The code connects with Driver={MySQL ODBC 3.51 Driver}.
if ! grep -q '^\[MySQL ODBC 3.51 Driver\]' /etc/odbcinst.ini; then
  printf '\n[MySQL ODBC 3.51 Driver]\nDescription=MariaDB Connector/ODBC\nDriver=libmaodbc.so\nThreading=0\n' >> /etc/odbcinst.ini
fi
