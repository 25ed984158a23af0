#!/bin/bash
# Stands in for the SQL Server service: starts MariaDB with its data in the project's folder
# (.data/mariadb), then the SQL Server stand-in (a TDS server on 127.0.0.1:1433, this folder's
# VB program, run by `dotnet`), and creates each named company database from src/Sql/company.sql
# when MariaDB does not hold it yet.
#   stubs/SqlServer/run.sh start [DBNAME ...]   start both (if not running) and load missing DBs
#   stubs/SqlServer/run.sh load DBNAME [FILE]   create DBNAME from FILE (default src/Sql/company.sql) if missing
#   stubs/SqlServer/run.sh stop                 stop both
# Settings: SQLSERVER_PORT (1433), MARIADB_PORT (3307), DATA_DIR (<repo>/.data).
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
REPO=$(cd "$HERE/../.." && pwd)
DATA_DIR=${DATA_DIR:-$REPO/.data}
export SQLSERVER_PORT=${SQLSERVER_PORT:-1433}
export MARIADB_PORT=${MARIADB_PORT:-3307}
CNF=$DATA_DIR/mariadb.cnf
BIN=$HERE/bin/Release/net10.0/SqlServerStandIn.dll

listening() { (exec 3<>/dev/tcp/127.0.0.1/$1) 2>/dev/null; }

wait_port() {
  for _ in $(seq 1 120); do listening "$1" && return 0; sleep 0.5; done
  echo "nothing listens on port $1 ($2)" >&2; return 1
}

start_mariadb() {
  mkdir -p "$DATA_DIR"
  cat > "$CNF" <<EOF
[mysqld]
datadir=$DATA_DIR/mariadb
socket=$DATA_DIR/mariadb.sock
pid-file=$DATA_DIR/mariadb.pid
log-error=$DATA_DIR/mariadb.err
port=$MARIADB_PORT
bind-address=127.0.0.1
user=root
lower_case_table_names=1
character-set-server=utf8mb4
collation-server=utf8mb4_turkish_ci
wait_timeout=31536000
innodb_buffer_pool_size=128M
EOF
  if [ ! -d "$DATA_DIR/mariadb/mysql" ]; then
    mariadb-install-db --defaults-file="$CNF" --auth-root-authentication-method=normal --skip-test-db >"$DATA_DIR/mariadb-install.log" 2>&1 \
      || { cat "$DATA_DIR/mariadb-install.log" >&2; return 1; }
  fi
  if ! listening "$MARIADB_PORT"; then
    nohup "$(command -v mariadbd || echo /usr/sbin/mariadbd)" --defaults-file="$CNF" >/dev/null 2>&1 &
    wait_port "$MARIADB_PORT" mariadb || { tail -20 "$DATA_DIR/mariadb.err" >&2; return 1; }
  fi
}

build() {
  if [ ! -f "$BIN" ] || [ -n "$(find "$HERE" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$BIN")" ]; then
    dotnet build "$HERE/SqlServer.vbproj" -c Release -v q -nologo >"$DATA_DIR/sqlserver-build.log" 2>&1 \
      || { cat "$DATA_DIR/sqlserver-build.log" >&2; return 1; }
  fi
}

start_server() {
  if ! listening "$SQLSERVER_PORT"; then
    nohup dotnet "$BIN" --port "$SQLSERVER_PORT" --mariadb-port "$MARIADB_PORT" >"$DATA_DIR/sqlserver.log" 2>&1 &
    echo $! > "$DATA_DIR/sqlserver.pid"
    wait_port "$SQLSERVER_PORT" sqlserver || { cat "$DATA_DIR/sqlserver.log" >&2; return 1; }
  fi
}

load() {
  dotnet "$BIN" --mariadb-port "$MARIADB_PORT" --load "$1" "${2:-$REPO/src/Sql/company.sql}"
}

case "${1:-start}" in
  start)
    shift || true
    mkdir -p "$DATA_DIR"
    start_mariadb
    build
    start_server
    for db in "$@"; do load "$db" || echo "warning: $db was loaded with errors (see above)" >&2; done
    echo "SQL Server stand-in on 127.0.0.1:$SQLSERVER_PORT, MariaDB on 127.0.0.1:$MARIADB_PORT (data $DATA_DIR/mariadb)"
    ;;
  load)
    start_mariadb
    build
    load "$2" "$3"
    ;;
  stop)
    [ -f "$DATA_DIR/sqlserver.pid" ] && kill "$(cat "$DATA_DIR/sqlserver.pid")" 2>/dev/null || true
    rm -f "$DATA_DIR/sqlserver.pid"
    [ -f "$DATA_DIR/mariadb.pid" ] && kill "$(cat "$DATA_DIR/mariadb.pid")" 2>/dev/null || true
    ;;
  *) echo "usage: $0 start [DBNAME ...] | load DBNAME [FILE] | stop" >&2; exit 2 ;;
esac
