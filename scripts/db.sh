#!/usr/bin/env bash
# Starts the project's own MariaDB server on 127.0.0.1:3306 (data folder .build/mariadb, account root with
# password hermes, lower_case_table_names=1, no ONLY_FULL_GROUP_BY) and creates database hermesg2 from db/*.sql
# when it is missing. HERMES_DB_RESET=1 drops and recreates the database first.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
data=${HERMES_DB_DATA:-$root/.build/mariadb}
sql() { mariadb --protocol=tcp -h127.0.0.1 -P3306 -uroot -phermes --default-character-set=utf8mb4 "$@"; }
if ! sql -e "select 1" >/dev/null 2>&1; then
  if [ ! -d "$data/mysql" ]; then
    mkdir -p "$data"
    mariadb-install-db --user=root --datadir="$data" --auth-root-authentication-method=normal >"$data/install.log" 2>&1
    fresh=1
  fi
  (service mariadb stop || true) >/dev/null 2>&1
  mariadbd --no-defaults --user=root --datadir="$data" --socket="$data/mysqld.sock" --port=3306 \
    --bind-address=127.0.0.1 --pid-file="$data/mysqld.pid" --log-error="$data/error.log" \
    --lower-case-table-names=1 --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
    --sql-mode=NO_ENGINE_SUBSTITUTION >/dev/null 2>&1 &
  for i in $(seq 60); do
    mariadb-admin --socket="$data/mysqld.sock" -uroot ping >/dev/null 2>&1 && break
    mariadb-admin --socket="$data/mysqld.sock" -uroot -phermes ping >/dev/null 2>&1 && break
    sleep 1
  done
  if [ -n "$fresh" ]; then
    mariadb --socket="$data/mysqld.sock" -uroot -e "ALTER USER 'root'@'localhost' IDENTIFIED BY 'hermes';
      CREATE USER IF NOT EXISTS 'root'@'127.0.0.1' IDENTIFIED BY 'hermes';
      GRANT ALL PRIVILEGES ON *.* TO 'root'@'127.0.0.1' WITH GRANT OPTION; FLUSH PRIVILEGES;"
  fi
  sql -e "select 1" >/dev/null
fi
[ "$HERMES_DB_RESET" = 1 ] && sql -e "DROP DATABASE IF EXISTS hermesg2"
if [ -z "$(sql -N -e "SHOW DATABASES LIKE 'hermesg2'")" ]; then
  sql -e "CREATE DATABASE hermesg2"
  for f in "$root"/db/*.sql; do [ -e "$f" ] && sql hermesg2 < "$f"; done
fi
exit 0
