#!/usr/bin/env bash
# bash run.sh start|stop|test|build — see README.md.
set -euo pipefail
ROOT=$(cd "$(dirname "$0")" && pwd)
SRC=$ROOT/src
RUN=$ROOT/.run
# Settings: the database's port is the one of the connection string in src/Web.config.
PG_PORT=$(sed -n 's/.*Port=\([0-9]*\).*/\1/p' "$SRC/Web.config")
WEB_PORT=${WEB_PORT:-8089}
FCGI_PORT=${FCGI_PORT:-9089}
PG_BIN=$(ls -d /usr/lib/postgresql/*/bin | tail -n 1)
PAGE_URL=http://127.0.0.1:$WEB_PORT
# the database's own data folder, in the postgres user's home, which that user can always reach
PGDATA=$(getent passwd postgres | cut -d: -f6)/er-pending-stat-medication

build() {
  (cd "$SRC" && npm install --no-audit --no-fund --loglevel=error)
  dotnet build "$SRC/App.vbproj" -nologo -v q
}

pg() { runuser -u postgres -- "$PG_BIN/$@"; }
db_running() { [ -f "$PGDATA/postmaster.pid" ] && pg pg_ctl -D "$PGDATA" status >/dev/null; }
db_start() {
  local new=0
  if [ ! -d "$PGDATA" ]; then
    pg initdb -D "$PGDATA" -A trust -U postgres >/dev/null
    new=1
  fi
  pg pg_ctl -D "$PGDATA" -l "$PGDATA/server.log" -o "-p $PG_PORT -c listen_addresses=127.0.0.1 -k /tmp" -w start >/dev/null
  if [ $new = 1 ]; then
    psql -h 127.0.0.1 -p "$PG_PORT" -U postgres -q -c "CREATE DATABASE cas"
    psql -h 127.0.0.1 -p "$PG_PORT" -U postgres -d cas -q -v ON_ERROR_STOP=1 -f "$SRC/schema.sql" -f "$SRC/sample.sql"
  fi
}
db_stop() { pg pg_ctl -D "$PGDATA" -m fast -w stop >/dev/null; }

host_running() { [ -f "$RUN/nginx.pid" ] && kill -0 "$(cat "$RUN/nginx.pid")" 2>/dev/null; }
host_start() {
  mkdir -p "$RUN"
  nohup fastcgi-mono-server4 /applications=/:"$SRC" /socket=tcp:127.0.0.1:"$FCGI_PORT" >"$RUN/fastcgi.log" 2>&1 &
  echo $! >"$RUN/fastcgi.pid"
  cat >"$RUN/nginx.conf" <<CONF
user $(id -un);
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
    include /etc/nginx/mime.types;
    access_log off;
    server {
        listen 127.0.0.1:$WEB_PORT;
        root $SRC;
        location /node_modules/ {}
        location = /CSS/jquery.datetimepicker.css { alias $SRC/node_modules/jquery-datetimepicker/build/jquery.datetimepicker.min.css; }
        location / {
            fastcgi_pass 127.0.0.1:$FCGI_PORT;
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
        }
    }
}
CONF
  nginx -c "$RUN/nginx.conf"
  for _ in $(seq 60); do
    curl -sf -o /dev/null "$PAGE_URL/CareDesk/ERPendingStatMedication.aspx" && return 0
    sleep 1
  done
  echo "the page did not answer; see $RUN/fastcgi.log" >&2
  return 1
}
host_stop() {
  nginx -c "$RUN/nginx.conf" -s stop 2>/dev/null || true
  kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null || true
}

case "${1:-}" in
  build) build ;;
  start)
    build
    db_running || db_start
    host_running || host_start
    echo "Sign in (stand-in): $PAGE_URL/SignIn.ashx?UserCode=NU01&ReturnUrl=/CareDesk/ERPendingStatMedication.aspx%3FVisitNo%3DV1001%26pt_no%3DP5001%26DoCode%3DDR01"
    echo "The page:           $PAGE_URL/CareDesk/ERPendingStatMedication.aspx?VisitNo=V1001&pt_no=P5001&DoCode=DR01"
    ;;
  stop)
    if host_running; then host_stop; fi
    if db_running; then db_stop; fi
    ;;
  test)
    build
    started_db=0 started_host=0
    db_running || { db_start; started_db=1; }
    host_running || { host_start; started_host=1; }
    status=0
    PAGE_URL=$PAGE_URL dotnet test "$ROOT/tests/Tests.vbproj" -nologo || status=$?
    [ $started_host = 1 ] && host_stop
    [ $started_db = 1 ] && db_stop
    exit $status
    ;;
  *) echo "usage: bash run.sh start|stop|test|build" >&2; exit 2 ;;
esac
