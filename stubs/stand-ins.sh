# Sourced by start.sh and test.sh: installs what is missing, builds QuameTia and the stand-ins in
# stubs/, and starts the cable and control-unit stand-in (Ecu.exe, answering addresses 01 and 17)
# on a pseudo-terminal linked at $ECU_PORT. What it started is stopped, and the link removed, on exit.
set -e
cd "$(dirname "${BASH_SOURCE[0]}")/.."
missing=""
command -v mono >/dev/null || missing="$missing mono-complete"
command -v xvfb-run >/dev/null || missing="$missing xvfb xauth"
command -v socat >/dev/null || missing="$missing socat"
command -v gcc >/dev/null || missing="$missing gcc"
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi

APP=src/bin/Release/net48
dotnet build -nologo -v q -c Release src/QuameTia.vbproj
dotnet build -nologo -v q -c Release stubs/Ecu/Ecu.vbproj -o stubs/bin
gcc -shared -fPIC -O2 -o "$APP/libwinmm.so" stubs/winmm.c -lpthread
gcc -shared -fPIC -O2 -o stubs/bin/libkline.so stubs/kline.c -ldl -lpthread

export ECU_PORT=/dev/ttyUSB9
export KLINE=$(mktemp /tmp/kline.XXXXXX)
export KLINE_PRELOAD=$PWD/stubs/bin/libkline.so
socat pty,link=$ECU_PORT,raw,echo=0 EXEC:"mono $PWD/stubs/bin/Ecu.exe $KLINE 1 17" &
stand_ins=$!
trap 'kill $stand_ins $more_stand_ins 2>/dev/null; rm -f $ECU_PORT $more_links "$KLINE"' EXIT
while [ ! -e $ECU_PORT ]; do sleep 0.1; done
