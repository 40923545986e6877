#!/usr/bin/env bash
# Stand-in for the device: a pseudo-terminal linked at /dev/ttyUSB0 whose far side sends back each
# byte it receives. Runs the command it is given with the modem-line stand-in preloaded, then stops
# the device. Usage: stubs/device.sh COMMAND [ARGUMENT...]
set -u
here=$(cd "$(dirname "$0")" && pwd)
port=/dev/ttyUSB0
[ "$here/modemlines.so" -nt "$here/modemlines.c" ] ||
    gcc -shared -fPIC -o "$here/modemlines.so" "$here/modemlines.c" -ldl || exit 1
socat PTY,link=$port,raw,echo=0 EXEC:cat &
device=$!
trap 'kill $device' EXIT
for _ in $(seq 50); do [ -e $port ] && break; sleep 0.1; done
LD_PRELOAD="$here/modemlines.so" "$@"
