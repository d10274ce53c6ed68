#!/usr/bin/env bash
# Builds PAT001cfg and starts it with the PAT-001 controller's stand-in (stubs/) on COMn in the
# folder run/, n from /COM:n (1 if none). The program's switches pass through: ./start.sh /L:E /EXT
# PAT_SERIAL and PAT_VERSION set the stand-in's serial number and firmware version.
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/src/PAT001cfg.vbproj" -nologo -v q
dotnet build "$root/stubs/PATController/PATController.vbproj" -nologo -v q
gcc -shared -fPIC -o "$root/stubs/modemlines.so" "$root/stubs/modemlines.c" -ldl
port=1
for arg in "$@"; do
    case "${arg^^}" in /COM:[0-9]|/COM:[0-9][0-9]) port=${arg:5} ;; esac
done
mkdir -p "$root/run" && cd "$root/run"
rm -f "COM$port"
socat PTY,link="COM$port",raw,echo=0 "EXEC:mono $root/stubs/PATController/bin/Debug/net48/PATController.exe ${PAT_SERIAL:-0123456789} ${PAT_VERSION:-1.10}" &
socat_pid=$!
trap 'kill $socat_pid 2>/dev/null; rm -f "COM$port"' EXIT
while [ ! -e "COM$port" ]; do sleep 0.1; done
LD_PRELOAD="$root/stubs/modemlines.so" MONO_IOMAP=all mono "$root/src/bin/Debug/net48/PAT001cfg.exe" "$@"
