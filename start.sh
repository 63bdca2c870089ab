#!/usr/bin/env bash
# Builds the program and starts it; where no display is set, under Xvfb with a window manager.
set -euo pipefail
cd "$(dirname "$0")"
./setup.sh
dotnet build src/part.vbproj
exe=src/bin/Debug/net48/学生宿舍楼管理系统.exe
if [ -n "${DISPLAY:-}" ]; then
  exec mono "$exe"
fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" sh -c 'openbox & exec mono "$0"' "$exe"
