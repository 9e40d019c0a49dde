#!/usr/bin/env bash
# Builds, starts the SQL Server stand-in with the sample rows and opens the program with the
# sample mailbox. Usage: bash baslat.sh [Uyumsoft|Edm] (default: the EntegratorType of src/App.config).
set -uo pipefail
cd "$(dirname "$0")"
dotnet build VelveTix.sln -v q -nologo || exit 1
cp src/App.config src/bin/Debug/VelveTix.exe.config
[ $# -gt 0 ] && sed -i -E "s/(key=\"EntegratorType\" value=\")[^\"]*/\1$1/" src/bin/Debug/VelveTix.exe.config
dotnet stubs/SqlServer/bin/Debug/SqlServer.dll 14333 src/bin/Debug/velvetix.db &
sql=$!
trap 'kill $sql 2>/dev/null' EXIT
for i in $(seq 50); do (echo > /dev/tcp/127.0.0.1/14333) 2>/dev/null && break; sleep 0.2; done
cd src/bin/Debug && MONO_IOMAP=all mono VelveTix.exe
