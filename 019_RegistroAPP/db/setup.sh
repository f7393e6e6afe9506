#!/usr/bin/env bash
# Installs and starts Debian's mariadb-server and creates the database, user and tables that
# RegistroAPP's settings (Properties/Settings: DbHost, DbName, DbUser, DbPass) point at. Idempotent.
set -euo pipefail
cd "$(dirname "$0")"
DB=ldroid; USR=ldroid; PWD_=ldroid

if ! command -v mariadbd >/dev/null && ! [ -x /usr/sbin/mariadbd ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mariadb-server >/dev/null
fi
if ! mariadb-admin ping >/dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  (service mariadb start || /usr/bin/mysqld_safe >/dev/null 2>&1 &) >/dev/null 2>&1
  for i in $(seq 1 30); do mariadb-admin ping >/dev/null 2>&1 && break; sleep 1; done
fi
mariadb -e "CREATE DATABASE IF NOT EXISTS $DB;
  CREATE USER IF NOT EXISTS '$USR'@'localhost' IDENTIFIED BY '$PWD_';
  CREATE USER IF NOT EXISTS '$USR'@'127.0.0.1' IDENTIFIED BY '$PWD_';
  GRANT ALL ON $DB.* TO '$USR'@'localhost';
  GRANT ALL ON $DB.* TO '$USR'@'127.0.0.1';"
mariadb "$DB" < schema.sql
