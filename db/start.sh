#!/bin/bash
# Starts the local MariaDB when it is not running, loads the schema and makes the user that
# the runs' AuthString names (user oemi, password oemi, on 127.0.0.1).
set -e
if ! mysqladmin ping --silent 2>/dev/null; then
  service mariadb start >/dev/null
fi
mariadb < "$(dirname "$0")/oemiserver_base1.sql"
mariadb -e "CREATE USER IF NOT EXISTS 'oemi'@'localhost' IDENTIFIED BY 'oemi'; CREATE USER IF NOT EXISTS 'oemi'@'127.0.0.1' IDENTIFIED BY 'oemi'; GRANT ALL ON oemiserver_base1.* TO 'oemi'@'localhost', 'oemi'@'127.0.0.1';"
