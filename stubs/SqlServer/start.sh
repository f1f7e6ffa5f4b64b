#!/usr/bin/env bash
# A stand-in for SQL Server: start command.
# Initialises and starts a PostgreSQL 15 cluster of its own, builds the stand-in and starts it in the
# background on 127.0.0.1, then waits until it accepts connections. Idempotent: a second run sees both
# running and returns at once.
#   SQLSERVER_PORT  port the stand-in listens on (default 1433)
#   SQLSERVER_HOME  folder of the cluster, the copy of the stand-in and the logs (default /var/tmp/ixvorio-sqlserver)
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
  as_pg "$pgbin/pg_ctl" -D "$data" -l "$home/postgres.log" -w -t 60 \
    -o "-c listen_addresses=127.0.0.1 -p $pgport -k $home -c fsync=off -c max_connections=200" start >/dev/null
fi

# The stand-in
if listening "$port"; then
  echo "SQL Server stand-in already running on 127.0.0.1,$port"
  exit 0
fi
rm -rf "$home/bin"
dotnet build "$here/SqlServer.vbproj" -nologo -v q -o "$home/bin" >"$home/build.log" 2>&1 || { cat "$home/build.log"; exit 1; }
SQLSERVER_TRACE="${SQLSERVER_TRACE:-}" nohup mono "$home/bin/SqlServerStandIn.exe" --port "$port" \
  --pg "Host=127.0.0.1;Port=$pgport;Username=postgres" >"$home/standin.log" 2>&1 </dev/null &
echo $! >"$home/standin.pid"
for _ in $(seq 1 120); do
  if listening "$port"; then echo "SQL Server stand-in running on 127.0.0.1,$port"; exit 0; fi
  kill -0 "$(cat "$home/standin.pid")" 2>/dev/null || { cat "$home/standin.log"; exit 1; }
  sleep 0.5
done
echo "SQL Server stand-in did not start; see $home/standin.log" >&2
exit 1
