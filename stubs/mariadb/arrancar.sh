#!/usr/bin/env bash
# Stand-in for the MySQL server of CAD.Base.conexiones.ClassDatosMySql: Debian's MariaDB (mariadb-server).
# Starts it when it is not running, waits until it answers on 127.0.0.1:3306, and creates (idempotently)
# the test database miladex_test and the user miladex (password miladex) that the tests connect with.
set -euo pipefail
if ! mysqladmin ping --silent > /dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  setsid mysqld_safe --user=mysql < /dev/null > /dev/null 2>&1 &
  for i in $(seq 60); do mysqladmin ping --silent > /dev/null 2>&1 && break; sleep 1; done
fi
mysql <<'SQL'
CREATE DATABASE IF NOT EXISTS miladex_test;
CREATE USER IF NOT EXISTS 'miladex'@'%' IDENTIFIED BY 'miladex';
GRANT ALL ON miladex_test.* TO 'miladex'@'%';
SQL
