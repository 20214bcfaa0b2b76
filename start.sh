#!/usr/bin/env bash
# Builds LC-3000 Debugger and starts it under Mono. Where there is no screen (DISPLAY unset) it
# starts Xvfb on :99 first.
set -eu
cd "$(dirname "$0")"
dotnet build src >/dev/null
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x800x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi
exec mono src/bin/Debug/net48/LC3000Debugger.exe
