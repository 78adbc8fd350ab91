#!/usr/bin/env bash
# The project's private MariaDB (127.0.0.1, own datadir, socket and pid file).
#   db.sh             start it when it is not running; create user zenvovel/zenvovel and database `zenvovel` (from src/zenvovel.sql) when missing
#   db.sh fresh NAME  as above, then drop NAME and create it again from the schema
#   db.sh stop        stop it
# ZENVOVEL_DB_DIR (default ~/.zenvovel/db) and ZENVOVEL_DB_PORT (default 33306) choose the datadir and the port.
set -e
dir=${ZENVOVEL_DB_DIR:-$HOME/.zenvovel/db}
port=${ZENVOVEL_DB_PORT:-33306}
schema=$(cd "$(dirname "$0")/.." && pwd)/src/zenvovel.sql
sock=$dir/mysqld.sock
opts=(--datadir="$dir" --lower-case-table-names=1)
[ "$(id -u)" = 0 ] && opts+=(--user=root)
sql() { mariadb --no-defaults --socket="$sock" -u"$(id -un)" "$@"; }

if [ "$1" = stop ]; then
  [ -S "$sock" ] && mariadb-admin --no-defaults --socket="$sock" -u"$(id -un)" shutdown >/dev/null 2>&1 || true
  exit 0
fi

if ! mariadb-admin --no-defaults -h127.0.0.1 -P"$port" --connect-timeout=2 ping >/dev/null 2>&1; then
  if [ ! -d "$dir/mysql" ]; then
    mkdir -p "$dir"
    mariadb-install-db --no-defaults "${opts[@]}" --auth-root-authentication-method=socket --auth-root-socket-user="$(id -un)" --skip-test-db >"$dir/install.log" 2>&1
  fi
  setsid mariadbd --no-defaults "${opts[@]}" --port="$port" --bind-address=127.0.0.1 --socket="$sock" \
    --pid-file="$dir/mysqld.pid" --log-error="$dir/error.log" --character-set-server=utf8mb4 \
    --collation-server=utf8mb4_general_ci --sql-mode=NO_ENGINE_SUBSTITUTION </dev/null >/dev/null 2>&1 &
  for _ in $(seq 60); do
    mariadb-admin --no-defaults --socket="$sock" -u"$(id -un)" ping >/dev/null 2>&1 && break
    sleep 0.5
  done
  mariadb-admin --no-defaults --socket="$sock" -u"$(id -un)" ping >/dev/null 2>&1 || { tail -n 20 "$dir/error.log" >&2; exit 1; }
fi

sql -e "CREATE USER IF NOT EXISTS 'zenvovel'@'127.0.0.1' IDENTIFIED VIA mysql_native_password USING PASSWORD('zenvovel');
  CREATE USER IF NOT EXISTS 'zenvovel'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('zenvovel');
  GRANT ALL PRIVILEGES ON *.* TO 'zenvovel'@'127.0.0.1'; GRANT ALL PRIVILEGES ON *.* TO 'zenvovel'@'localhost';"

buat() { sql -e "DROP DATABASE IF EXISTS \`$1\`; CREATE DATABASE \`$1\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;" && sql "$1" <"$schema"; }
[ -n "$(sql -N -e "SHOW DATABASES LIKE 'zenvovel'")" ] || buat zenvovel
if [ "$1" = fresh ]; then buat "$2"; fi
