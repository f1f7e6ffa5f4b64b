#!/usr/bin/env bash
# Creates the database Pap05DB on the SQL Server stand-in (stubs/SqlServer): starts the stand-in,
# builds the script runner and runs every .sql file under database/ in sorted path order
# (Framework/ before Nky/), each split into batches on GO lines.
#   SQLSERVER_PORT  port of the stand-in on 127.0.0.1 (default 1433)
#   PAP05DB_SERVER  connection string without Database= of another server (then no stand-in is started)
#   arguments       passed to the runner, e.g. --database Pap05DB_Test
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
if [ -z "${PAP05DB_SERVER:-}" ]; then
  port="${SQLSERVER_PORT:-1433}"
  SQLSERVER_PORT="$port" "$here/../stubs/SqlServer/start.sh"
  export PAP05DB_SERVER="Server=tcp:127.0.0.1,$port;User ID=sa;Password=sa;Encrypt=false;Pooling=false"
fi
dotnet build "$here/Runner/CreateDatabase.vbproj" -nologo -v q >/dev/null || dotnet build "$here/Runner/CreateDatabase.vbproj" -nologo -v q
mono "$here/Runner/bin/CreateDatabase.exe" --dir "$here" "$@"
