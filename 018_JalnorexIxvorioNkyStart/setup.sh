#!/usr/bin/env bash
# Sets up this machine for the payroll program (Nky.exe): builds it and writes the registry
# values under SystemInfo that the program reads (ePAPFolder, LocalType, CommonApiUrl, timeouts;
# the values are the appSettings "SystemInfo.*" of src/App.config), makes its ePAP folder and puts
# the era table of DateUtil where it reads it (/MelvoTo/ePAP/DateUtil.config here), and makes the
# locale ja_JP.SJIS in src/bin/Debug/locale: under it Encoding.Default is Shift_JIS, the ANSI code
# page the program writes its bank (FB) and CSV files in, and the culture is ja-JP.
# Then: database/create.sh (SQL Server stand-in and Pap05DB, with the client of database/Start),
# and start the program with
#   LANG=ja_JP.SJIS LOCPATH=018_JalnorexIxvorioNkyStart/src/bin/Debug/locale MONO_IOMAP=all mono 018_JalnorexIxvorioNkyStart/src/bin/Debug/Nky.exe [JimushoID UserID KomonsakiID]
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
dotnet build "$here/src/JalnorexIxvorioNkyStart.vbproj" -nologo -v q >/dev/null || dotnet build "$here/src/JalnorexIxvorioNkyStart.vbproj" -nologo -v q
MONO_IOMAP=all mono "$here/src/bin/Debug/Nky.exe" --setup
mkdir -p "$here/src/bin/Debug/locale"
localedef --no-warnings=ascii -f SHIFT_JIS -i ja_JP "$here/src/bin/Debug/locale/ja_JP.SJIS"
