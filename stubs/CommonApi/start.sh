#!/usr/bin/env bash
# A stand-in for the common web API (prefecture insurance rates): start command.
# Builds the stand-in and starts it in the background on 127.0.0.1, then waits until it accepts
# connections. Idempotent: a second run sees it running and returns at once.
#   COMMONAPI_PORT  port (default 8090; the registry value SystemInfo\CommonApiUrl is then http://127.0.0.1:8090/api/commonwebapi/); or the first argument
#   COMMONAPI_HOME  folder of the build, log and pid file per port (default /var/tmp/ixvorio-commonapi)
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
port="${COMMONAPI_PORT:-${1:-8090}}"
home="${COMMONAPI_HOME:-/var/tmp/ixvorio-commonapi}"

listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

mkdir -p "$home"
exec 9>"$home/start.lock"
flock 9
if listening "$port"; then
  echo "Common web API stand-in already running on http://127.0.0.1:$port/"
  exit 0
fi
bin="$home/bin-$port" log="$home/standin-$port.log" pid="$home/standin-$port.pid"
rm -rf "$bin"
dotnet build "$here/CommonApi.vbproj" -nologo -v q -o "$bin" >"$home/build-$port.log" 2>&1 || { cat "$home/build-$port.log"; exit 1; }
# in a session of its own, so that it outlives the process that started it (a test host)
setsid nohup mono "$bin/CommonApiStandIn.exe" --port "$port" >"$log" 2>&1 </dev/null 9>&- &
echo $! >"$pid"
for _ in $(seq 1 60); do
  if listening "$port"; then echo "Common web API stand-in running on http://127.0.0.1:$port/"; exit 0; fi
  kill -0 "$(cat "$pid")" 2>/dev/null || { cat "$log"; exit 1; }
  sleep 0.5
done
echo "Common web API stand-in did not start; see $log" >&2
exit 1
