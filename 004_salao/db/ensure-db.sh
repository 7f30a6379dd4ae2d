#!/bin/bash
# Starts the local MariaDB of OS Admin when it isn't running, and creates the database
# named by $1 (default salao) from schema.sql (and seed.sql) when it is missing.
# SALAO_FRESH=1 drops that database first (the tests start from the shipped schema).
# Settings (environment): SALAO_DATADIR, SALAO_DB_PORT, SALAO_DB_USER, SALAO_DB_PASS.
set -e
DB=${1:-salao}
HERE=$(cd "$(dirname "$0")" && pwd)
DATADIR=${SALAO_DATADIR:-/var/lib/salao-mariadb}
PORT=${SALAO_DB_PORT:-3306}
DBUSER=${SALAO_DB_USER:-salao}
DBPASS=${SALAO_DB_PASS:-salao}
SOCK=$DATADIR/mysqld.sock
SQL="mariadb --protocol=socket --socket=$SOCK -uroot"
if ! mariadb-admin --protocol=socket --socket="$SOCK" -uroot ping >/dev/null 2>&1; then
  if [ ! -d "$DATADIR/mysql" ]; then
    mkdir -p "$DATADIR"
    mariadb-install-db --user=root --datadir="$DATADIR" --lower-case-table-names=1 >/dev/null
  fi
  mariadbd --user=root --datadir="$DATADIR" --socket="$SOCK" --port="$PORT" --bind-address=127.0.0.1 \
    --lower-case-table-names=1 --sql-mode=NO_ENGINE_SUBSTITUTION \
    --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
    --pid-file="$DATADIR/mysqld.pid" --log-error="$DATADIR/error.log" >/dev/null 2>&1 &
  for i in $(seq 1 60); do
    mariadb-admin --protocol=socket --socket="$SOCK" -uroot ping >/dev/null 2>&1 && break
    sleep 0.5
  done
fi
[ "$SALAO_FRESH" = 1 ] && $SQL -e "DROP DATABASE IF EXISTS \`$DB\`"
if [ -z "$($SQL -N -e "SHOW DATABASES LIKE '$DB'")" ]; then
  $SQL -e "CREATE DATABASE \`$DB\`"
  $SQL "$DB" < "$HERE/schema.sql"
  [ -f "$HERE/seed.sql" ] && $SQL "$DB" < "$HERE/seed.sql"
fi
$SQL -e "CREATE USER IF NOT EXISTS '$DBUSER'@'localhost' IDENTIFIED BY '$DBPASS';
CREATE USER IF NOT EXISTS '$DBUSER'@'127.0.0.1' IDENTIFIED BY '$DBPASS';
GRANT ALL ON \`$DB\`.* TO '$DBUSER'@'localhost'; GRANT ALL ON \`$DB\`.* TO '$DBUSER'@'127.0.0.1';"
