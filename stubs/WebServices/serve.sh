#!/usr/bin/env bash
# Starts the stand-in of the two outside web services (this folder) on loopback, in the background: the national
# needy registry on RENBENO_MADAD_PORT (8091) and the branches' sync server on RENBENO_SYNC_PORT (8092), the ports
# of the program's settings. A stand-in this script started before is restarted; state in RENBENO_STATE (/tmp/renbeno).
set -e
here=$(cd "$(dirname "$0")" && pwd)
madad_port=${RENBENO_MADAD_PORT:-8091}
sync_port=${RENBENO_SYNC_PORT:-8092}
state=${RENBENO_STATE:-/tmp/renbeno}
mkdir -p "$state"
listening() { (exec 3<>/dev/tcp/127.0.0.1/"$sync_port") 2>/dev/null; }
pidfile="$state/webservices.$sync_port.pid"
if [ -f "$pidfile" ]; then
  kill "$(cat "$pidfile")" 2>/dev/null || true
  rm -f "$pidfile"
  for i in $(seq 50); do listening || break; sleep 0.1; done
fi
dll="$here/bin/Release/net10.0/WebServices.dll"
[ -f "$dll" ] || dotnet build -c Release "$here/WebServices.vbproj" >/dev/null
nohup dotnet "$dll" "$madad_port" "$sync_port" >"$state/webservices.log" 2>&1 &
echo $! >"$pidfile"
for i in $(seq 100); do listening && break; sleep 0.2; done
listening || { cat "$state/webservices.log"; exit 1; }
