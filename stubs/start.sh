#!/usr/bin/env bash
# Starts the stand-ins: PostgreSQL (Debian's cluster), the cups-pdf printer "PDF", and the SQL Server
# stand-in on 127.0.0.1:${SQL_PORT:-14330} with src/Schema.sql and any T-SQL files given loaded.
set -euo pipefail
cd "$(dirname "$0")/.."
pg_ctlcluster 15 main start 2>/dev/null || true
until su postgres -c "pg_isready -q"; do sleep 1; done
su postgres -c "psql -qc \"ALTER USER postgres PASSWORD 'postgres'\""
su postgres -c "createdb garrinia" 2>/dev/null || true
pgrep -x cupsd >/dev/null || cupsd
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
lpoptions -d PDF >/dev/null
# Ends only the stand-in that an earlier start recorded, and waits until it has let go of its port.
if [ -f /tmp/sqlserver.pid ] && kill "$(cat /tmp/sqlserver.pid)" 2>/dev/null; then
  while kill -0 "$(cat /tmp/sqlserver.pid)" 2>/dev/null; do sleep 0.2; done
fi
dotnet build -c Release -v q stubs/SqlServer
args=(--port "${SQL_PORT:-14330}" --pg "Host=127.0.0.1;Port=5432;Username=postgres;Password=postgres;Database=garrinia" --load src/Schema.sql)
for f in "$@"; do args+=(--load "$f"); done
nohup dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll "${args[@]}" >/tmp/sqlserver.log 2>&1 &
echo $! >/tmp/sqlserver.pid
until grep -q listening /tmp/sqlserver.log; do
  kill -0 $! 2>/dev/null || { cat /tmp/sqlserver.log; exit 1; }
  sleep 1
done
