#!/usr/bin/env bash
# Starts the program with what it needs from stubs/: PostgreSQL and the SQL Server stand-in (when not
# running), the server setting that points at this machine, then Renbeno.exe under Mono (in Xvfb
# when there is no display). Extra arguments go to the program, e.g. its command line "x&U,1,1".
set -e
cd "$(dirname "$0")"
dotnet build -c Release stubs/SqlServer/SqlServer.vbproj -nologo -v q
dotnet build -c Release stubs/WebServices/WebServices.vbproj -nologo -v q
dotnet build -c Release src/Renbeno.vbproj -nologo -v q
export RENBENO_TDS_PORT=${RENBENO_TDS_PORT:-14330}
stubs/SqlServer/serve.sh
stubs/WebServices/serve.sh
app=src/bin/Release/net48
mkdir -p "$app/Setting"
printf 'Server=127.0.0.1\nPort=%s\n' "$RENBENO_TDS_PORT" > "$app/Setting/Server.ini"
cd "$app"
if [ -n "$DISPLAY" ]; then MONO_IOMAP=all exec mono Renbeno.exe "$@"; fi
MONO_IOMAP=all exec xvfb-run -a -s "-screen 0 1280x1024x24" mono Renbeno.exe "$@"
