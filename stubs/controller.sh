#!/bin/bash
# Controller stand-in runner (the device these machines lack): socat pty pair + stubs/Controller.
#   controller.sh exec CMD ARGS...      run CMD with the preload library and MONO_IOMAP=all
#   controller.sh start REGFILE [N]     start the stand-in on /dev/ttyUSB<N> (default 7) in the background
#   controller.sh stop [N]              stop it
#   controller.sh program [REGFILE]     run the program against the stand-in (stubs/registers.txt)
# Its state (registers and coils, "register=value" / "C<coil>=1") is kept in /tmp/controller<N>/state.
set -e
here=$(cd "$(dirname "$0")" && pwd)
lib=$here/obj/ioctl_pty.so
exe=$here/Controller/bin/Debug/net48/Controller.exe

build() {
    if [ ! -f "$lib" ] || [ "$here/ioctl_pty.c" -nt "$lib" ]; then
        mkdir -p "$here/obj" && gcc -shared -fPIC -O2 -o "$lib" "$here/ioctl_pty.c" -ldl
    fi
    if [ ! -f "$exe" ] || [ "$here/Controller/Controller.vb" -nt "$exe" ]; then
        dotnet build "$here/Controller" >/dev/null
    fi
}

stop() {
    local d=/tmp/controller${1:-7}
    for p in stand-in socat; do
        if [ -f "$d/$p.pid" ]; then
            pid=$(cat "$d/$p.pid"); rm -f "$d/$p.pid"
            kill "$pid" 2>/dev/null || true
            while kill -0 "$pid" 2>/dev/null; do sleep 0.05; done
        fi
    done
    rm -f "/dev/ttyUSB${1:-7}" "$d/peer"
}

start() {
    local n=${2:-7} d=/tmp/controller${2:-7}
    build
    stop "$n"
    mkdir -p "$d" && rm -f "$d/state"
    socat pty,raw,echo=0,link=/dev/ttyUSB$n pty,raw,echo=0,link=$d/peer >/dev/null 2>&1 &
    echo $! >"$d/socat.pid"
    while [ ! -e "$d/peer" ] || [ ! -e /dev/ttyUSB$n ]; do kill -0 $! 2>/dev/null || exit 1; sleep 0.05; done
    mono "$exe" "$d/peer" "$1" "$d/state" >"$d/log" 2>&1 &
    echo $! >"$d/stand-in.pid"
    while [ ! -f "$d/state" ]; do kill -0 $! 2>/dev/null || { cat "$d/log" >&2; exit 1; }; sleep 0.05; done
}

case "$1" in
    exec) shift; build; LD_PRELOAD=$lib MONO_IOMAP=all exec "$@" ;;
    start) start "$2" "$3" ;;
    stop) stop "$2" ;;
    program)
        root=$(dirname "$here")
        out=$root/src/bin/Debug/net48
        dotnet build "$root/src" >/dev/null
        # With no settings file yet, the program starts on the stand-in's port.
        [ -f "$out/HMC4000.ini" ] || echo "端口=/dev/ttyUSB7" >"$out/HMC4000.ini"
        start "${2:-$here/registers.txt}" 7
        trap 'stop 7' EXIT
        LD_PRELOAD=$lib MONO_IOMAP=all mono "$out/HMC4000.exe" ;;
    *) echo "usage: $0 exec CMD... | start REGFILE [N] | stop [N] | program [REGFILE]" >&2; exit 2 ;;
esac
