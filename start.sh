#!/usr/bin/env bash
# Starts UpdateSystem as its users do, against the web service's stand-in (stubs/wsSiMGA) on a
# copy of the sample data kept beside the program, and stops what it started when the updater and
# the main application it launches have closed.
set -euo pipefail
cd "$(dirname "$0")"
programa=src/bin/Debug/net48
servicio=stubs/wsSiMGA/bin/Debug/net10.0/wsSiMGA.dll
[ -f "$programa/UpdateSystem.exe" ] && [ -f "$programa/SiMGA.exe" ] && [ -f "$servicio" ] || dotnet build
[ -d "$programa/datos" ] || cp -r stubs/wsSiMGA/datos "$programa/datos"
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
Logging__LogLevel__Default=Warning dotnet "$servicio" "$programa/datos/datos.xml" & pids+=($!)
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x1024x24 & pids+=($!)
  export DISPLAY=:99
fi
until (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null; do sleep 0.5; done
(cd "$programa" && mono UpdateSystem.exe)
while pgrep -f "SiMGA.exe" > /dev/null; do sleep 1; done
