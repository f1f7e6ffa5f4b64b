#!/usr/bin/env bash
# Creates the database Pap05DB on the SQL Server stand-in (stubs/SqlServer): starts the stand-in,
# builds the script runner and runs every .sql file under database/ in sorted path order.
#   PAP05DB_SERVER  connection string without Database= (default: the stand-in on tcp:127.0.0.1,1433)
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
if [ -z "${PAP05DB_SERVER:-}" ] && [ -x "$here/../stubs/SqlServer/start.sh" ]; then
  "$here/../stubs/SqlServer/start.sh"
fi
dotnet build "$here/Runner/CreateDatabase.vbproj" -nologo -v q >/dev/null || dotnet build "$here/Runner/CreateDatabase.vbproj" -nologo -v q
mono "$here/Runner/bin/CreateDatabase.exe" --dir "$here" "$@"
