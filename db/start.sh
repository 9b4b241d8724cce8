#!/usr/bin/env bash
# Starts the local MariaDB server (127.0.0.1:3306) if it is not answering yet.
mysqladmin ping >/dev/null 2>&1 && exit 0
service mariadb start >/dev/null 2>&1 || (mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld; mysqld_safe --user=mysql >/dev/null 2>&1 &)
for i in $(seq 1 60); do mysqladmin ping >/dev/null 2>&1 && exit 0; sleep 1; done
exit 1
