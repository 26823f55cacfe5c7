# Builds QuameTia with its stand-ins and starts it on the display in $DISPLAY.
source "$(dirname "$0")/stubs/stand-ins.sh"
echo "Stand-in port: $ECU_PORT"
LD_PRELOAD=$KLINE_PRELOAD mono $APP/QuameTia.exe
