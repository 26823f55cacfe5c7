# Builds QuameTia with its stand-ins and runs the tests under Xvfb.
source "$(dirname "$0")/stubs/stand-ins.sh"
# a second pty whose far end reads and never answers: a port without a cable
export SILENT_PORT=/dev/ttyUSB8
socat pty,link=$SILENT_PORT,raw,echo=0 SYSTEM:"cat >/dev/null" &
more_stand_ins=$!
more_links=$SILENT_PORT
while [ ! -e $SILENT_PORT ]; do sleep 0.1; done

dotnet build -nologo -v q -c Release tests/QuameTia.Tests.vbproj
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48
set +e
timeout 900 xvfb-run -a env LD_PRELOAD=$KLINE_PRELOAD LD_LIBRARY_PATH=$PWD/$APP mono $runner/xunit.console.exe \
  tests/bin/Release/net48/QuameTia.Tests.dll -noshadow | tee /tmp/quametia-tests.log
status=${PIPESTATUS[0]}
grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' /tmp/quametia-tests.log |
  awk -F'[:,] *' '{print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed, " $8 " skipped"}'
exit $status
