#!/usr/bin/env bash
# A stand-in for SQL Server: start command.
# Initialises and starts a PostgreSQL 15 cluster of its own, builds the stand-in and starts it in the
# background on 127.0.0.1, then waits until it accepts connections. Idempotent: a second run sees both
# running and returns at once.
#   SQLSERVER_PORT  port the stand-in listens on (default 1433)
#   SQLSERVER_HOME  folder of the cluster, the stand-in's build, log and pid file per port (default /var/tmp/ixvorio-sqlserver)
#   SQLSERVER_PGPORT port of the PostgreSQL cluster on 127.0.0.1 (default 54329)
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
port="${SQLSERVER_PORT:-${1:-1433}}"
home="${SQLSERVER_HOME:-/var/tmp/ixvorio-sqlserver}"
pgport="${SQLSERVER_PGPORT:-54329}"
pgbin=/usr/lib/postgresql/15/bin
data="$home/pgdata"

listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

mkdir -p "$home"
# one start at a time (test fixtures of several test projects may call this at once)
exec 9>"$home/start.lock"
flock 9
if [ "$(id -u)" = 0 ]; then
  chown postgres:postgres "$home"
  as_pg() { runuser -u postgres -- "$@"; }
else
  as_pg() { "$@"; }
fi

# PostgreSQL
if [ ! -f "$data/PG_VERSION" ]; then
  as_pg "$pgbin/initdb" -D "$data" -U postgres -A trust -E UTF8 --no-locale >"$home/initdb.log" 2>&1
fi
if ! as_pg "$pgbin/pg_ctl" -D "$data" status >/dev/null 2>&1; then
  as_pg setsid "$pgbin/pg_ctl" -D "$data" -l "$home/postgres.log" -w -t 60 \
    -o "-c listen_addresses=127.0.0.1 -p $pgport -k $home -c fsync=off -c max_connections=200" start >/dev/null 9>&-
fi

# The stand-in
if listening "$port"; then
  echo "SQL Server stand-in already running on 127.0.0.1,$port"
  exit 0
fi
bin="$home/bin-$port" log="$home/standin-$port.log" pid="$home/standin-$port.pid"
rm -rf "$bin"
dotnet build "$here/SqlServer.vbproj" -nologo -v q -o "$bin" >"$home/build-$port.log" 2>&1 || { cat "$home/build-$port.log"; exit 1; }
# in a session of its own, so that it outlives the process that started it (a test host)
SQLSERVER_TRACE="${SQLSERVER_TRACE:-}" setsid nohup mono "$bin/SqlServerStandIn.exe" --port "$port" \
  --pg "Host=127.0.0.1;Port=$pgport;Username=postgres" >"$log" 2>&1 </dev/null 9>&- &
echo $! >"$pid"
for _ in $(seq 1 120); do
  if listening "$port"; then echo "SQL Server stand-in running on 127.0.0.1,$port"; exit 0; fi
  kill -0 "$(cat "$pid")" 2>/dev/null || { cat "$log"; exit 1; }
  sleep 0.5
done
echo "SQL Server stand-in did not start; see $log" >&2
exit 1
