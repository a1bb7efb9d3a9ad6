#!/usr/bin/env bash
# Starts what stands in for SQL Server: a private PostgreSQL cluster on loopback (when not running yet)
# and the TDS stand-in (stubs/SqlServer) in front of it; a stand-in this script started before is restarted,
# so a new build is used. Ports: RENBENO_PG_PORT (55432) and RENBENO_TDS_PORT (14330); state in RENBENO_STATE (/tmp/renbeno).
set -e
here=$(cd "$(dirname "$0")" && pwd)
pg_port=${RENBENO_PG_PORT:-55432}
tds_port=${RENBENO_TDS_PORT:-14330}
state=${RENBENO_STATE:-/tmp/renbeno}
pgbin=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -n 1)
as_pg() { if [ "$(id -u)" = 0 ]; then su postgres -s /bin/bash -c "$*"; else bash -c "$*"; fi; }
mkdir -p "$state"
if ! "$pgbin/pg_isready" -q -h 127.0.0.1 -p "$pg_port"; then
  [ "$(id -u)" = 0 ] && chown postgres "$state"
  [ -f "$state/pg/PG_VERSION" ] || as_pg "'$pgbin/initdb' -D '$state/pg' -U postgres -A trust -E UTF8 --locale=C.UTF-8 >/dev/null"
  as_pg "'$pgbin/pg_ctl' -D '$state/pg' -o \"-p $pg_port -k '$state' -c listen_addresses=127.0.0.1 -c fsync=off\" -l '$state/pg.log' -w start >/dev/null"
fi
as_pg "'$pgbin/psql' -h 127.0.0.1 -p $pg_port -U postgres -tAc \"select 1 from pg_database where datname='renbeno'\"" | grep -q 1 ||
  as_pg "'$pgbin/createdb' -h 127.0.0.1 -p $pg_port -U postgres renbeno"
listening() { (exec 3<>/dev/tcp/127.0.0.1/"$tds_port") 2>/dev/null; }
pidfile="$state/sqlserver.$tds_port.pid"
if [ -f "$pidfile" ]; then
  kill "$(cat "$pidfile")" 2>/dev/null || true
  rm -f "$pidfile"
  for i in $(seq 50); do listening || break; sleep 0.1; done
fi
if ! listening; then
  dll="$here/bin/Release/net10.0/SqlServer.dll"
  [ -f "$dll" ] || dotnet build -c Release "$here/SqlServer.vbproj" >/dev/null
  nohup dotnet "$dll" "$tds_port" "Host=127.0.0.1;Port=$pg_port;Username=postgres;Database=renbeno" >"$state/sqlserver.log" 2>&1 &
  echo $! >"$pidfile"
  for i in $(seq 100); do listening && break; sleep 0.2; done
  listening || { cat "$state/sqlserver.log"; exit 1; }
fi
