#!/usr/bin/env bash
# Starts the local MariaDB that ErrorReporting.Tests upload errors to (database garneto_erori,
# user garneto/garneto on 127.0.0.1, table Erori from GarneTo.ErrorReporting/src/Erori.sql).
# Installs Debian's mariadb-server when missing; safe to run again.
set -eu
cd "$(dirname "$0")/../.."
if ! command -v mariadbd >/dev/null; then
  apt-get update >/dev/null
  DEBIAN_FRONTEND=noninteractive apt-get install -y mariadb-server >/dev/null
fi
service mariadb start >/dev/null
for i in $(seq 1 30); do mariadb -e "SELECT 1" >/dev/null 2>&1 && break; sleep 1; done
# MySql.Data reads the server's collations by id; MariaDB 10.10+ lists some without one unless told not to.
mariadb -e "SET GLOBAL old_mode='UTF8_IS_UTF8MB3,NO_NULL_COLLATION_IDS'"
mariadb -e "CREATE DATABASE IF NOT EXISTS garneto_erori;
  CREATE USER IF NOT EXISTS 'garneto'@'127.0.0.1' IDENTIFIED BY 'garneto';
  CREATE USER IF NOT EXISTS 'garneto'@'localhost' IDENTIFIED BY 'garneto';
  GRANT ALL ON garneto_erori.* TO 'garneto'@'127.0.0.1';
  GRANT ALL ON garneto_erori.* TO 'garneto'@'localhost';"
mariadb garneto_erori < GarneTo.ErrorReporting/src/Erori.sql
