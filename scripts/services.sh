# Starts what the packing program talks to, all on 127.0.0.1: MariaDB (packing database), PostgreSQL
# (MES database), CUPS with two label-printer queues, the scale stand-in on a virtual serial cable and
# the MES API stand-in. Sourced by start.sh and .ci/run; each start_* skips what already runs.
ROOT=${ROOT:-$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)}
RUN_DIR=${RUN_DIR:-$ROOT/.run}
APP=$ROOT/002_SalesPackingMESAPIProject
DB_PASSWORD=YOUR_PASSWORD   # the password the program's connection strings name
mkdir -p "$RUN_DIR"

wait_for() { for _ in $(seq 1 60); do eval "$1" >/dev/null 2>&1 && return 0; sleep 0.5; done; echo "timed out: $1" >&2; return 1; }

start_mariadb() {
  local dir=$RUN_DIR/mariadb
  if ! mariadb-admin --socket="$dir/sock" -uroot -p"$DB_PASSWORD" ping >/dev/null 2>&1; then
    [ -d "$dir/mysql" ] || mariadb-install-db --no-defaults --user=root --datadir="$dir" >"$RUN_DIR/mariadb-install.log" 2>&1
    mariadbd --no-defaults --user=root --datadir="$dir" --bind-address=127.0.0.1 --port=3306 --socket="$dir/sock" \
      --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci >"$RUN_DIR/mariadb.log" 2>&1 &
    wait_for "mariadb-admin --socket='$dir/sock' ping"
    mariadb --socket="$dir/sock" -uroot -e "ALTER USER 'root'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('$DB_PASSWORD')" 2>/dev/null || true
  fi
  mariadb --socket="$dir/sock" -uroot -p"$DB_PASSWORD" < "$APP/src/Database/packing_schema.sql"
}

start_postgres() {
  # Outside the work tree: the postgres user, which runs the server, must reach its folder.
  local dir=${PG_DIR:-/var/tmp/salespacking-postgres} bin=/usr/lib/postgresql/15/bin
  if ! su postgres -c "$bin/pg_isready -h 127.0.0.1 -p 5432" >/dev/null 2>&1; then
    mkdir -p "$dir" && chown postgres "$dir" && chmod 700 "$dir"
    [ -f "$dir/PG_VERSION" ] || su postgres -c "$bin/initdb -D '$dir' -U postgres --auth-host=scram-sha-256 -E UTF8 --locale=C.UTF-8" >"$RUN_DIR/initdb.log"
    su postgres -c "$bin/pg_ctl -D '$dir' -l '$dir/log' -w -o \"-c listen_addresses=127.0.0.1 -p 5432 -k '$dir'\" start" >/dev/null
  fi
  local psql="su postgres -c"
  $psql "psql -h '$dir' -qtAc \"SELECT 1 FROM pg_roles WHERE rolname='mesuser@mes-db'\"" | grep -q 1 ||
    $psql "psql -h '$dir' -qc \"CREATE ROLE \\\"mesuser@mes-db\\\" LOGIN PASSWORD '$DB_PASSWORD'\""
  $psql "psql -h '$dir' -qtAc \"SELECT 1 FROM pg_database WHERE datname='mes-db'\"" | grep -q 1 ||
    $psql "psql -h '$dir' -qc 'CREATE DATABASE \"mes-db\" OWNER \"mesuser@mes-db\"'"
  PGPASSWORD=$DB_PASSWORD PGOPTIONS='--client-min-messages=warning' psql -h 127.0.0.1 -U 'mesuser@mes-db' -d mes-db -q -v ON_ERROR_STOP=1 -f "$ROOT/stubs/MesApi/mes_schema.sql"
}

# Label printers: two queues whose names the program accepts (Brother, ZDesigner) and one it refuses,
# each appending what it receives to $RUN_DIR/labels/<queue>.out.
start_cups() {
  install -m 700 "$ROOT/scripts/labelfile" /usr/lib/cups/backend/labelfile
  pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
  wait_for "lpstat -r | grep -q 'is running'"
  mkdir -p "$RUN_DIR/labels"
  for queue in ZDesigner_ZD421 Brother_QL-800 Office_Laser; do
    lpadmin -p "$queue" -E -v "labelfile:$RUN_DIR/labels/$queue.out" 2>/dev/null
  done
}

# MES API stand-in on the address the program's App.config names.
start_mes() {
  curl -s -o /dev/null http://127.0.0.1:3030/ && return 0
  dotnet build "$ROOT/stubs/MesApi" -nologo -v q -clp:ErrorsOnly >/dev/null
  mono "$ROOT/stubs/MesApi/bin/Debug/net48/MesApi.exe" http://127.0.0.1:3030/ >"$RUN_DIR/mes-api.log" 2>&1 &
  wait_for "curl -s -o /dev/null http://127.0.0.1:3030/"
}

# Scale stand-in on a virtual serial cable: the program opens $SCALE_PORT (a name its port list shows),
# the stand-in the other end; weight and protocol are set in $SCALE_CONTROL/weight and .../mode. Mono
# needs ptyserial.so preloaded to open a pty as a serial port.
export SCALE_PORT=/dev/ttyUSB9 SCALE_CONTROL=$RUN_DIR/scale PTY_SERIAL=$RUN_DIR/ptyserial.so
# What the program itself runs with (start.sh, test.sh): backslash paths, the pty as a serial port and the
# Gulim-like default font its forms are laid out for (scripts/fonts.conf).
PROGRAM_ENV=(MONO_IOMAP=all LD_PRELOAD="$PTY_SERIAL" FONTCONFIG_FILE="$ROOT/scripts/fonts.conf")
start_scale() {
  mkdir -p "$SCALE_CONTROL"
  [ -f "$PTY_SERIAL" ] || gcc -shared -fPIC -o "$PTY_SERIAL" "$ROOT/stubs/Scale/ptyserial.c" -ldl
  if ! pgrep -f "socat.*$SCALE_CONTROL/cable" >/dev/null; then
    socat pty,raw,echo=0,link="$SCALE_PORT" pty,raw,echo=0,link="$SCALE_CONTROL/cable" 2>"$RUN_DIR/socat.log" &
    wait_for "[ -e '$SCALE_PORT' ] && [ -e '$SCALE_CONTROL/cable' ]"
    # Keeps the program's end open, so socat stays up when the program closes the port.
    sleep infinity <>"$SCALE_PORT" &
  fi
  [ -f "$SCALE_CONTROL/weight" ] || echo 0 >"$SCALE_CONTROL/weight"
  [ -f "$SCALE_CONTROL/mode" ] || echo cas >"$SCALE_CONTROL/mode"
  if ! pgrep -f "Scale.exe $SCALE_CONTROL/cable" >/dev/null; then
    dotnet build "$ROOT/stubs/Scale" -nologo -v q -clp:ErrorsOnly >/dev/null
    mono "$ROOT/stubs/Scale/bin/Debug/net48/Scale.exe" "$SCALE_CONTROL/cable" "$SCALE_CONTROL" >"$RUN_DIR/scale.log" 2>&1 &
  fi
}

start_all() {
  start_mariadb
  start_postgres
  start_cups
  start_mes
  start_scale
}
