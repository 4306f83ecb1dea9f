#!/bin/bash
# Starts MariaDB if needed and, when the database is missing, creates it from src/DBS/schema_v1.sql.
# Usage (as root): db-setup.sh [database=mjams] [user=mjams] [password=""]. Safe to run again.
set -euo pipefail
DB="${1:-mjams}"; DBUSER="${2:-mjams}"; DBPWD="${3:-}"
SCHEMA="$(cd "$(dirname "$0")" && pwd)/src/DBS/schema_v1.sql"
for n in "$DB" "$DBUSER"; do
  [[ "$n" =~ ^[A-Za-z0-9_]{1,32}$ ]] || { echo "db-setup: bad name '$n'" >&2; exit 2; }
done

up() { mysqladmin ping >/dev/null 2>&1; }
if ! up; then
  service mariadb start >/dev/null 2>&1 || true
  if ! up; then
    mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
    (mysqld_safe >/dev/null 2>&1 &)
  fi
  for _ in $(seq 60); do up && break; sleep 1; done
  up || { echo "db-setup: MariaDB did not start" >&2; exit 1; }
fi

if [ -z "$(mariadb -N -e "SELECT 1 FROM information_schema.SCHEMATA WHERE SCHEMA_NAME='$DB'")" ]; then
  mariadb -e "CREATE DATABASE \`$DB\` CHARACTER SET euckr COLLATE euckr_korean_ci"
  if ! mariadb --default-character-set=utf8mb4 "$DB" < "$SCHEMA"; then
    mariadb -e "DROP DATABASE \`$DB\`"
    echo "db-setup: schema load failed" >&2; exit 1
  fi
  echo "db-setup: created database $DB"
fi

PW="${DBPWD//\\/\\\\}"; PW="${PW//\'/\'\'}"
GRANTDB="${DB//_/\\_}"
for h in localhost 127.0.0.1; do
  mariadb -e "CREATE USER IF NOT EXISTS '$DBUSER'@'$h';
    ALTER USER '$DBUSER'@'$h' IDENTIFIED VIA mysql_native_password USING PASSWORD('$PW');
    GRANT ALL PRIVILEGES ON \`$GRANTDB\`.* TO '$DBUSER'@'$h';"
done
echo "db-setup: database $DB ready for user $DBUSER"
