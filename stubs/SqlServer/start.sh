#!/bin/bash
# Stand-in for SQL Server: starts PostgreSQL and the TDS stand-in (127.0.0.1:14330) in the background.
# Usage: stubs/SqlServer/start.sh [--reset]   (--reset drops the schemas and reloads the T-SQL files)
set -e
cd "$(dirname "$0")"
PORT=14330
LOG=/tmp/sqlserver-standin.log
PIDF=/tmp/sqlserver-standin.pid
PG="Host=127.0.0.1;Port=5432;Username=dravalin;Password=dravalin;Database=dravalin"
pg_ctlcluster 15 main start >/dev/null 2>&1 || true
for i in $(seq 60); do pg_isready -q -h 127.0.0.1 && break; sleep 0.5; done
psqlq() { runuser -u postgres -- psql -tAc "$1"; }
[ "$(psqlq "SELECT 1 FROM pg_roles WHERE rolname='dravalin'")" = 1 ] || psqlq "CREATE ROLE dravalin LOGIN PASSWORD 'dravalin'"
[ "$(psqlq "SELECT 1 FROM pg_database WHERE datname='dravalin'")" = 1 ] ||
  psqlq "CREATE DATABASE dravalin OWNER dravalin ENCODING 'UTF8' TEMPLATE template0 LC_COLLATE 'C.UTF-8' LC_CTYPE 'C.UTF-8'"
dotnet build -c Release -v q -nologo >/tmp/sqlserver-standin-build.log 2>&1 || { cat /tmp/sqlserver-standin-build.log; exit 1; }
if [ -f $PIDF ] && kill -0 "$(cat $PIDF)" 2>/dev/null; then kill "$(cat $PIDF)"; sleep 1; fi
nohup dotnet bin/Release/net10.0/SqlServerStandIn.dll --port $PORT --pg "$PG" "$@" >"$LOG" 2>&1 &
echo $! >$PIDF
for i in $(seq 120); do
  (exec 3<>/dev/tcp/127.0.0.1/$PORT) 2>/dev/null && { echo "SQL Server stand-in on 127.0.0.1:$PORT (log $LOG)"; exit 0; }
  kill -0 "$(cat $PIDF)" 2>/dev/null || break
  sleep 0.5
done
echo "SQL Server stand-in did not start:"; tail -30 "$LOG"; exit 1
