#!/usr/bin/env bash
# Starts the project's MariaDB on 127.0.0.1:${DB_PORT:-3306} and loads the server schemas
# (001_ChatBiblio/db/*.sql, 002_SchoolLibrayCatalog/db/server/*.sql) into database $DB_NAME,
# owned by user $DB_NAME with password $DB_PASS (the catalog uses the same name for both).
# NO_NULL_COLLATION_IDS keeps SHOW COLLATION free of NULL ids, which MySql.Data cannot read.
# Usage: scripts/mariadb.sh [start|stop|reload]
set -euo pipefail
top=$(cd "$(dirname "$0")/.." && pwd)
DATA=${DB_DATA:-/tmp/schlib-mariadb}
PORT=${DB_PORT:-3306}
DB_NAME=${DB_NAME:-schlib}
DB_PASS=${DB_PASS:-schlib}
SOCK=$DATA/mysqld.sock
sql() { mariadb --socket="$SOCK" -uroot "$@"; }

load() {
  sql -e "DROP DATABASE IF EXISTS \`$DB_NAME\`; CREATE DATABASE \`$DB_NAME\` CHARACTER SET utf8mb4;
    CREATE USER IF NOT EXISTS '$DB_NAME'@'127.0.0.1' IDENTIFIED BY '$DB_PASS';
    CREATE USER IF NOT EXISTS '$DB_NAME'@'localhost' IDENTIFIED BY '$DB_PASS';
    GRANT ALL ON \`$DB_NAME\`.* TO '$DB_NAME'@'127.0.0.1'; GRANT ALL ON \`$DB_NAME\`.* TO '$DB_NAME'@'localhost';"
  for f in "$top"/001_ChatBiblio/db/*.sql "$top"/002_SchoolLibrayCatalog/db/server/*.sql; do
    [ -f "$f" ] && sql "$DB_NAME" < "$f"
  done
  echo "MariaDB on 127.0.0.1:$PORT, database $DB_NAME loaded"
}

case "${1:-start}" in
  start)
    if ! [ -S "$SOCK" ] || ! sql -e "SELECT 1" >/dev/null 2>&1; then
      if [ ! -d "$DATA/mysql" ]; then
        mkdir -p "$DATA"
        mariadb-install-db --user=root --datadir="$DATA" --auth-root-authentication-method=socket >/dev/null
      fi
      mariadbd --user=root --datadir="$DATA" --socket="$SOCK" --bind-address=127.0.0.1 --port="$PORT" \
        --old-mode=UTF8_IS_UTF8MB3,NO_NULL_COLLATION_IDS --pid-file="$DATA/mysqld.pid" --log-error="$DATA/error.log" --skip-name-resolve >/dev/null 2>&1 &
      for _ in $(seq 1 60); do sql -e "SELECT 1" >/dev/null 2>&1 && break; sleep 0.5; done
    fi
    load ;;
  reload) load ;;
  stop) [ -f "$DATA/mysqld.pid" ] && kill "$(cat "$DATA/mysqld.pid")" || true ;;
esac
