#!/bin/bash
# Starts the MariaDB server on 127.0.0.1 when it is not running and, on the first run or with
# --reload, creates the program's database and user and loads every .sql file beside this script.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
if ! mysqladmin ping --silent >/dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  [ -d /var/lib/mysql/mysql ] || mysql_install_db --user=mysql >/dev/null
  (mysqld_safe --user=mysql --bind-address=127.0.0.1 --port=3306 --character-set-server=utf8mb4 >/dev/null 2>&1 &)
  for i in $(seq 60); do mysqladmin ping --silent >/dev/null 2>&1 && break; sleep 1; done
fi
# F_Main inserts '' into User's auto-increment key: the server runs without strict mode.
mysql -e "SET GLOBAL sql_mode='NO_ENGINE_SUBSTITUTION'"
if [ "$1" = "--reload" ]; then mysql -e "DROP DATABASE IF EXISTS specpomosch"; fi
if ! mysql -e "USE specpomosch" 2>/dev/null; then
  mysql -e "CREATE DATABASE specpomosch CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
    CREATE USER IF NOT EXISTS 'specpomosch'@'127.0.0.1' IDENTIFIED BY 'specpomosch';
    CREATE USER IF NOT EXISTS 'specpomosch'@'localhost' IDENTIFIED BY 'specpomosch';
    GRANT ALL ON specpomosch.* TO 'specpomosch'@'127.0.0.1';
    GRANT ALL ON specpomosch.* TO 'specpomosch'@'localhost';"
  for f in "$here"/*.sql; do mysql --default-character-set=utf8mb4 specpomosch < "$f"; done
fi
