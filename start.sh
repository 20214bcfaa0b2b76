#!/usr/bin/env bash
# Builds LC-3000 Debugger and starts it under Mono beside the LC-3000 module stand-in
# (stubs/lc3000_module.py, at the path given, default /dev/ttyUSB0). The stand-in runs in the
# foreground: type a line such as =012:AB to send it to the program; Ctrl-D ends the stand-in.
# Where there is no screen (DISPLAY unset) it starts Xvfb on :99 first.
set -eu
cd "$(dirname "$0")"
dotnet build src --nologo -v q
gcc -shared -fPIC -o stubs/modemlines.so stubs/modemlines.c -ldl
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x800x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi
LD_PRELOAD="$PWD/stubs/modemlines.so" mono src/bin/Debug/net48/LC3000Debugger.exe &
exec python3 stubs/lc3000_module.py "${1:-/dev/ttyUSB0}"
