#!/usr/bin/env bash
# Builds the program and the SQL Server stand-in, starts the stand-in in the background where port
# 1433 is free (its data stays in dormitory.db), then starts the program with the tool stand-ins on
# PATH; where no display is set, under Xvfb with a window manager.
set -euo pipefail
cd "$(dirname "$0")"
./setup.sh
dotnet build src/part.vbproj
dotnet build stubs/SqlServer/SqlServer.vbproj
listening() { (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; }
if ! listening; then
  nohup mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe dormitory.db src/dormitory.sql > sqlserver.log 2>&1 &
  for _ in $(seq 50); do listening && break; sleep 0.2; done
fi
exe=src/bin/Debug/net48/学生宿舍楼管理系统.exe
# The tools menu starts Windows programs by name; their stand-ins are here.
export PATH="$PWD/stubs/tools:$PATH"
if [ -n "${DISPLAY:-}" ]; then
  exec mono "$exe"
fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" sh -c 'openbox & exec mono "$0"' "$exe"
