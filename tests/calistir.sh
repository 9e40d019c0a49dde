#!/usr/bin/env bash
# Builds everything, starts the SQL Server stand-in on a fresh database and runs the tests under
# Xvfb with mono; the last line is "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build VelveTix.sln -v q -nologo || exit 1
db=$(mktemp -u /tmp/velvetix-XXXXXX.db)
dotnet stubs/SqlServer/bin/Debug/SqlServer.dll 14333 "$db" &
sql=$!
trap 'kill $sql 2>/dev/null; rm -f "$db"' EXIT
for i in $(seq 50); do (echo > /dev/tcp/127.0.0.1/14333) 2>/dev/null && break; sleep 0.2; done
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
MONO_IOMAP=all timeout 1200 xvfb-run -a mono "$runner" tests/VelveTix.Tests/bin/Debug/VelveTix.Tests.dll -parallel none | tee /tmp/velvetix-tests.log
rc=${PIPESTATUS[0]}
ozet=$(grep -E "Total: [0-9]+" /tmp/velvetix-tests.log | tail -1)
toplam=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<< "$ozet"); hata=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<< "$ozet")
basarisiz=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<< "$ozet"); atlanan=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<< "$ozet")
[ -n "$ozet" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((toplam - basarisiz - atlanan)) passed, $((basarisiz + hata)) failed"
[ "$rc" -eq 0 ] && [ "$((basarisiz + hata))" -eq 0 ]
