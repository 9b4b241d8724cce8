#!/usr/bin/env bash
# Starts the local MariaDB server (127.0.0.1:3306) if it is not answering yet. Table names are
# matched case-insensitively (lower_case_table_names=1), as on the SQL Server the code was written for.
cnf=/etc/mysql/mariadb.conf.d/99-zenbetra.cnf
if [ ! -f $cnf ] && [ -d /etc/mysql/mariadb.conf.d ]; then
  printf '[mysqld]\nlower_case_table_names = 1\nbind-address = 127.0.0.1\n' > $cnf
fi
if mysqladmin ping >/dev/null 2>&1; then
  [ "$(mariadb -N -e 'SELECT @@lower_case_table_names')" = "1" ] && exit 0
  service mariadb stop >/dev/null 2>&1 || mysqladmin shutdown
fi
service mariadb start >/dev/null 2>&1 || (mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld; mysqld_safe --user=mysql >/dev/null 2>&1 &)
for i in $(seq 1 60); do mysqladmin ping >/dev/null 2>&1 && exit 0; sleep 1; done
exit 1
