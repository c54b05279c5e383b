#!/bin/bash
# Starts the program as a user does: builds it, starts the SQL Server stand-in if nothing answers on its port,
# starts Xvfb where there is no display, then runs GalsaNor.exe from the build's output folder under Mono.
# On a first start (no archive yet in the data folder) it places the flag file the installer leaves, so the
# program creates its database through script/ScriptArchivioBaseAzienda.sql. A default PDF printer is set up first.
set -e
ROOT="$(cd "$(dirname "$0")" && pwd)"
PORT="${STANDIN_PORT:-14330}"
STANDIN_DATA="${STANDIN_DATA:-$ROOT/standin-data}"
# CommonApplicationData under Mono (C:\ProgramData on Windows)
DATA_DIR="/usr/share/EvralixDB"

bash "$ROOT/.ci/pdf-printer.sh"
dotnet build "$ROOT/stubs/SqlServerStandIn/SqlServerStandIn.vbproj" -v q -clp:NoSummary
dotnet build "$ROOT/src/GalsaNor.vbproj" -v q -clp:NoSummary

if ! (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; then
  mkdir -p "$STANDIN_DATA"
  nohup mono "$ROOT/stubs/SqlServerStandIn/bin/Debug/SqlServerStandIn.exe" --port="$PORT" --data="$STANDIN_DATA" \
    > "$STANDIN_DATA/standin.log" 2>&1 &
  for i in $(seq 1 20); do (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null && break; sleep 0.5; done
fi

if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  if [ ! -e /tmp/.X11-unix/X99 ]; then
    Xvfb :99 -screen 0 1280x1024x24 > /dev/null 2>&1 &
    sleep 1
  fi
fi

if [ ! -e "$DATA_DIR/BelbeRel.mdf" ]; then
  mkdir -p "$DATA_DIR"
  touch "$DATA_DIR/firstsetupAzienda.flag"
fi

cd "$ROOT/src/bin/Debug"
MONO_IOMAP=all exec mono GalsaNor.exe "$@"
