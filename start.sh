#!/usr/bin/env bash
# Builds and starts the program under Mono, on the display it finds (Xvfb where there is none).
set -e
cd "$(dirname "$0")"
dotnet build HAT600P.sln -nologo -v q
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then
  exec mono bin/Debug/HAT600P.exe
else
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono bin/Debug/HAT600P.exe
fi
