#!/usr/bin/env bash
# Starts MariaDB (root's password root on localhost, as the code logs in), applies the IMP_RP
# schema, and starts the FTP server with the user, password, port and folders of the Config row.
# Runs as root; starting it again when all runs changes nothing.
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
ping_db() { mariadb-admin ping >/dev/null 2>&1 || mariadb-admin -uroot -proot ping >/dev/null 2>&1; }
start_db() {
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  (mysqld_safe >/dev/null 2>&1 &)
  for i in $(seq 1 60); do ping_db && return; sleep 1; done
}
ping_db || start_db
# A server started before scripts/install.sh wrote its settings is started again with them.
lower=$(mariadb -uroot -proot -N -e 'select @@lower_case_table_names' 2>/dev/null || mariadb -uroot -N -e 'select @@lower_case_table_names')
if [ "$lower" != 1 ]; then
  mariadb-admin -uroot -proot shutdown 2>/dev/null || mariadb-admin shutdown
  while ping_db; do sleep 1; done
  start_db
fi
if mariadb -uroot -e 'select 1' >/dev/null 2>&1; then
  mariadb -uroot -e "ALTER USER root@localhost IDENTIFIED VIA mysql_native_password USING PASSWORD('root') OR unix_socket"
fi
mariadb -uroot -proot < "$here/src/db/IMP_RP.sql"

# FTP server: Config's server_ftp is host:port, utente_ftp and pw_ftp its user, import_ftp and
# export_ftp the folders under its root.
ftp_root=${SELL_FTP_ROOT:-/var/lib/sell-ftp}
read -r server user pass import export < <(mariadb -uroot -proot -N -B -e \
  "select server_ftp, utente_ftp, pw_ftp, import_ftp, export_ftp from IMP_RP.config limit 1")
port=${server##*:}
[ "$port" = "$server" ] && port=21
mkdir -p "$ftp_root/$import" "$ftp_root/$export"
if ! (exec 3<>"/dev/tcp/localhost/$port") 2>/dev/null; then
  (setsid /usr/bin/python3 -m pyftpdlib -i localhost -p "$port" -u "$user" -P "$pass" -d "$ftp_root" -w \
     >/var/log/sell-ftp.log 2>&1 &)
  for i in $(seq 1 30); do (exec 3<>"/dev/tcp/localhost/$port") 2>/dev/null && break; sleep 0.5; done
fi
