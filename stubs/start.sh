#!/usr/bin/env bash
# Starts the device stand-in (stubs/device.py on /dev/ttyUSB9, model HAT660S, address 1, 9600 8N1,
# measured values from stubs/values.txt) and the program under Mono with the modem-line shim,
# on the display it finds (Xvfb where there is none). Arguments go to the stand-in; PROGRAM, if set,
# is the program to start instead, with its arguments (e.g. the example in examples/).
set -e
cd "$(dirname "$0")/.."
dotnet build HAT600P.sln -nologo -v q
gcc -shared -fPIC -O2 -o bin/Debug/modemshim.so stubs/modemshim.c -ldl
python3 stubs/device.py --values stubs/values.txt --dump bin/Debug/registers.txt "$@" &
device=$!
trap 'kill $device 2>/dev/null' EXIT
export MONO_IOMAP=all LD_PRELOAD="$PWD/bin/Debug/modemshim.so"
if [ -n "$DISPLAY" ]; then
  mono bin/Debug/${PROGRAM:-HAT600P.exe}
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono bin/Debug/${PROGRAM:-HAT600P.exe}
fi
