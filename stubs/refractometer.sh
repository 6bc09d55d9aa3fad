#!/usr/bin/env bash
# Stand-in for the refractometer: makes a pty whose other end shows up as the serial port PORT (default
# /dev/ttyUSB0) and joins it to stubs/Refractometer, which answers LanteLin's commands from the readings
# file READINGS, one line a reading. It runs until it is stopped. LanteLin opens the port only when it runs
# with LD_PRELOAD=stubs/ptyshim.so, which this script builds.
# Usage: stubs/refractometer.sh READINGS [PORT]
set -eu
here=$(cd "$(dirname "$0")" && pwd)
readings=$(readlink -f "$1")
exe=$here/Refractometer/bin/Debug/net48/Refractometer.exe
[ -f "$here/ptyshim.so" ] || gcc -shared -fPIC -o "$here/ptyshim.so" "$here/ptyshim.c" -ldl
[ -f "$exe" ] || dotnet build -v q "$here/Refractometer/Refractometer.vbproj" >&2
exec socat "pty,raw,echo=0,link=${2:-/dev/ttyUSB0}" "EXEC:mono $exe $readings"
