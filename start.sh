#!/usr/bin/env bash
# Starts the program against the controller stand-in (stubs/Controller) over a pty pair: builds
# both, compiles the pty shim, links the program's end of the pair at a port name the program's
# port list shows, starts the controller and runs the program with the shim preloaded.
# Settings: DBMON_PORT, the port name the program sees (default /dev/ttyUSB9); DBMON_DIR, the
# folder that holds settings.ini (default run/). Arguments go to the controller, e.g. --rev 9.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
port=${DBMON_PORT:-/dev/ttyUSB9}
dir=${DBMON_DIR:-$here/run}
mkdir -p "$dir"
dotnet build "$here/src/DBMonitor.vbproj" -nologo -v q
dotnet build "$here/stubs/Controller/Controller.vbproj" -nologo -v q
gcc -shared -fPIC -o "$dir/ptyline.so" "$here/stubs/ptyline.c" -ldl
socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link="$dir/controller.pty" &
socat_pid=$! controller_pid=
trap 'kill $controller_pid $socat_pid 2>/dev/null' EXIT
while [ ! -e "$port" ] || [ ! -e "$dir/controller.pty" ]; do sleep 0.1; done
mono "$here/stubs/Controller/bin/Debug/net48/Controller.exe" "$dir/controller.pty" "$@" > "$dir/controller.log" &
controller_pid=$!
cd "$dir"
LD_PRELOAD="$dir/ptyline.so" MONO_IOMAP=all mono "$here/src/bin/Debug/net48/DBMonitor.exe"
