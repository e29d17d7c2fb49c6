#!/usr/bin/env bash
# Builds and starts the SQL Server stand-in (stubs/SqlServerStandIn) on 127.0.0.1:1433.
set -eu
here=$(cd "$(dirname "$0")/.." && pwd)
proj="$here/stubs/SqlServerStandIn"
if ! pgrep -f "SqlServerStandIn.exe" >/dev/null; then
  dotnet build "$proj/SqlServerStandIn.vbproj" -nologo -v q -clp:ErrorsOnly
  (cd "$proj/bin/Debug/net48" && nohup mono SqlServerStandIn.exe > /tmp/sqlserver-standin.log 2>&1 &)
fi
for i in $(seq 30); do
  (echo > /dev/tcp/127.0.0.1/1433) 2>/dev/null && exit 0
  sleep 1
done
echo "SQL Server stand-in did not start" >&2
exit 1
