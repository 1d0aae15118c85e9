#!/usr/bin/env bash
# Starts the configurator against the update-server stand-in (stubs/UpdateServer) on 127.0.0.1:8085.
# Without a display it first starts Xvfb :99 and openbox. The program writes its files into server/.
set -e
cd "$(dirname "$0")"
dotnet build src -v q
dotnet build stubs/UpdateServer -v q
started=()
trap 'kill "${started[@]}" 2>/dev/null' EXIT
mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe stubs/UpdateServer/files 8085 &
started+=($!)
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1024x768x24 -nolisten tcp &
  started+=($!)
  export DISPLAY=:99
  sleep 2
  openbox &
  started+=($!)
fi
mkdir -p server
cd server
http_proxy=http://127.0.0.1:8085 MONO_IOMAP=all mono ../src/bin/Debug/net48/BukkitConfiguratorReBuIlD.exe
