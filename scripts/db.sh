#!/usr/bin/env bash
# Own MariaDB instance for Norrolio: its own data directory (created with lower_case_table_names=1,
# which the given SQL needs because it spells one table in several cases), its own socket, a TCP port
# on 127.0.0.1 only, and the user the program connects with.
#
#   scripts/db.sh start   create the data directory if it is new, start mariadbd in the background and
#                         wait until it answers; does nothing (and succeeds) when it already runs
#   scripts/db.sh load    drop and create database `norrolio`, then load src/Database/schema.sql,
#                         routines.sql, functions.sql and seed.sql (starts the server first if needed)
#   scripts/db.sh stop    stop the server by its pid
#
# Settings (environment):
#   NORROLIO_DB_DIR   data directory          default /tmp/norrolio-db
#   NORROLIO_RUN_DIR  program's run directory default /tmp/norrolio-run (receipt QR files go in qr/)
#   NORROLIO_DB_PORT  TCP port                default 3307
#   NORROLIO_BO_PORT  port of the back-office stand-in the start-up rows point at, default 8077
#   NORROLIO_MACHINE  machine name of the cashier row, default `hostname` (what Environment.MachineName
#                     gives under Mono)
# Connection: server=127.0.0.1 port=3307 database=norrolio user=norrolio password=norrolio.
set -euo pipefail

ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
SQL_DIR="$ROOT/src/Database"
DB_DIR="${NORROLIO_DB_DIR:-/tmp/norrolio-db}"
RUN_DIR="${NORROLIO_RUN_DIR:-/tmp/norrolio-run}"
PORT="${NORROLIO_DB_PORT:-3307}"
DB_NAME="norrolio"
DB_USER="norrolio"
DB_PASSWORD="norrolio"
SOCKET="$DB_DIR/mysqld.sock"
PID_FILE="$DB_DIR/mysqld.pid"
LOG_FILE="$DB_DIR/mysqld.err"

die() { echo "db.sh: $*" >&2; exit 1; }

find_tool() {
  local name
  for name in "$@"; do
    if command -v "$name" >/dev/null 2>&1; then command -v "$name"; return 0; fi
    if [ -x "/usr/sbin/$name" ]; then echo "/usr/sbin/$name"; return 0; fi
  done
  return 1
}

MARIADBD="$(find_tool mariadbd mysqld)" || die "mariadbd not found (install Debian's mariadb-server)"
INSTALL_DB="$(find_tool mariadb-install-db mysql_install_db)" || die "mariadb-install-db not found"
CLIENT="$(find_tool mariadb mysql)" || die "mariadb client not found"
ADMIN="$(find_tool mariadb-admin mysqladmin)" || die "mariadb-admin not found"

# The server runs as root here: mariadbd refuses that unless told so with --user=root.
SERVER_OPTIONS=(
  --datadir="$DB_DIR"
  --socket="$SOCKET"
  --port="$PORT"
  --pid-file="$PID_FILE"
  --bind-address=127.0.0.1
  --lower-case-table-names=1
  --character-set-server=utf8mb4
  --collation-server=utf8mb4_general_ci
  --skip-name-resolve
  --log-error="$LOG_FILE"
)
if [ "$(id -u)" = "0" ]; then SERVER_OPTIONS+=(--user=root); fi

root_sql() { "$CLIENT" --no-defaults --protocol=socket --socket="$SOCKET" -uroot "$@"; }

server_pid() {
  [ -f "$PID_FILE" ] || return 1
  local pid
  pid="$(cat "$PID_FILE" 2>/dev/null || true)"
  [ -n "$pid" ] && kill -0 "$pid" 2>/dev/null || return 1
  echo "$pid"
}

answers() { "$ADMIN" --no-defaults --protocol=socket --socket="$SOCKET" -uroot ping >/dev/null 2>&1; }

make_run_dir() { mkdir -p "$RUN_DIR/qr"; }

ensure_user() {
  root_sql <<SQL
CREATE USER IF NOT EXISTS '$DB_USER'@'127.0.0.1' IDENTIFIED BY '$DB_PASSWORD';
CREATE USER IF NOT EXISTS '$DB_USER'@'localhost' IDENTIFIED BY '$DB_PASSWORD';
GRANT ALL PRIVILEGES ON \`$DB_NAME\`.* TO '$DB_USER'@'127.0.0.1';
GRANT ALL PRIVILEGES ON \`$DB_NAME\`.* TO '$DB_USER'@'localhost';
FLUSH PRIVILEGES;
SQL
}

cmd_start() {
  make_run_dir
  if server_pid >/dev/null && answers; then
    return 0
  fi
  local started=""
  if server_pid >/dev/null; then
    # Started but not answering yet (another start in progress): just wait for it below.
    :
  else
    rm -f "$PID_FILE" "$SOCKET" "$SOCKET.lock"
    mkdir -p "$DB_DIR"
    if [ ! -d "$DB_DIR/mysql" ]; then
      local install_user=()
      if [ "$(id -u)" = "0" ]; then install_user=(--user=root); fi
      "$INSTALL_DB" --no-defaults --datadir="$DB_DIR" "${install_user[@]}" \
        --lower-case-table-names=1 --auth-root-authentication-method=socket \
        --skip-test-db >"$DB_DIR/install.log" 2>&1 \
        || { cat "$DB_DIR/install.log" >&2; die "mariadb-install-db failed"; }
    fi
    nohup "$MARIADBD" --no-defaults "${SERVER_OPTIONS[@]}" >/dev/null 2>&1 </dev/null &
    started=$!
  fi
  local i
  for i in $(seq 1 120); do
    if answers; then
      ensure_user
      return 0
    fi
    if [ -n "$started" ] && ! kill -0 "$started" 2>/dev/null; then
      tail -n 30 "$LOG_FILE" >&2 2>/dev/null || true
      die "mariadbd did not start"
    fi
    sleep 0.5
  done
  tail -n 30 "$LOG_FILE" >&2 2>/dev/null || true
  die "mariadbd did not answer within 60 s"
}

# Quotes a value for a single-quoted SQL string literal.
sql_quote() { printf "'%s'" "$(printf '%s' "$1" | sed -e 's/\\/\\\\/g' -e "s/'/''/g")"; }

cmd_load() {
  cmd_start
  make_run_dir
  local machine="${NORROLIO_MACHINE:-$(hostname)}"
  local run_dir="${RUN_DIR%/}/"
  root_sql -e "DROP DATABASE IF EXISTS \`$DB_NAME\`; CREATE DATABASE \`$DB_NAME\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;"
  root_sql "$DB_NAME" <"$SQL_DIR/schema.sql"
  root_sql "$DB_NAME" <"$SQL_DIR/routines.sql"
  root_sql "$DB_NAME" <"$SQL_DIR/functions.sql"
  {
    echo "SET @machine = $(sql_quote "$machine");"
    echo "SET @run_dir = $(sql_quote "$run_dir");"
    echo "SET @root = $(sql_quote "$ROOT");"
    echo "SET @backoffice = $(sql_quote "http://127.0.0.1:${NORROLIO_BO_PORT:-8077}");"
    cat "$SQL_DIR/seed.sql"
  } | root_sql "$DB_NAME"
  ensure_user
}

cmd_stop() {
  local pid
  if ! pid="$(server_pid)"; then
    rm -f "$PID_FILE"
    return 0
  fi
  kill "$pid"
  local i
  for i in $(seq 1 120); do
    kill -0 "$pid" 2>/dev/null || { rm -f "$PID_FILE"; return 0; }
    sleep 0.5
  done
  die "mariadbd (pid $pid) did not stop within 60 s"
}

case "${1:-}" in
  start) cmd_start ;;
  load) cmd_load ;;
  stop) cmd_stop ;;
  *) echo "usage: $0 start|load|stop" >&2; exit 2 ;;
esac
