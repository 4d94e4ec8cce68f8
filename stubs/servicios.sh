#!/usr/bin/env bash
# Starts what the program talks to here: MariaDB with the station database of stubs/ua.sql, and
# the statistics service stand-in of stubs/wsEstadistica on localhost:8731 (built first).
set -e
cd "$(dirname "$0")/.."
if ! mysqladmin -uroot status >/dev/null 2>&1; then
  service mariadb start >/dev/null || (mysqld_safe >/dev/null 2>&1 &)
  for i in $(seq 30); do mysqladmin -uroot status >/dev/null 2>&1 && break; sleep 1; done
fi
mysql -uroot < stubs/ua.sql
dotnet build -v q -nologo stubs/wsEstadistica/wsEstadistica.vbproj >/dev/null
# Stops the stand-in this script started before (its id is in /tmp/wsEstadistica.pid), and no other process.
if [ -f /tmp/wsEstadistica.pid ] && kill "$(cat /tmp/wsEstadistica.pid)" 2>/dev/null; then
  while kill -0 "$(cat /tmp/wsEstadistica.pid)" 2>/dev/null; do sleep 0.2; done
fi
(cd stubs/wsEstadistica/bin/Debug/net48 && { nohup mono wsEstadistica.exe > /tmp/wsEstadistica.log 2>&1 & echo $! > /tmp/wsEstadistica.pid; })
for i in $(seq 30); do (echo > /dev/tcp/127.0.0.1/8731) 2>/dev/null && break; sleep 1; done
