#!/usr/bin/env bash
# Stand-in for the field module: starts or stops the simulated device.
#   device.sh start REGFILE [ADDRESS]  the pty pair $DEVICE_PORT (default /dev/ttyUSB0, the program's
#                                      end) <-> /tmp/zdev.NAME, the Modbus slave on the second end
#                                      (its table dumped to /tmp/zdev.NAME.regs after each write),
#                                      and the pty shim built to /tmp/ptyshim.so
#   device.sh stop
#   device.sh shim                     only build the pty shim
#   device.sh run REGFILE COMMAND...   start, run COMMAND with the shim preloaded, stop
set -e
here=$(cd "$(dirname "$0")" && pwd)
port=${DEVICE_PORT:-/dev/ttyUSB0}
dev=/tmp/zdev.$(basename "$port")
shim() {
    [ /tmp/ptyshim.so -nt "$here/ptyshim.c" ] || gcc -shared -fPIC -o /tmp/ptyshim.so "$here/ptyshim.c" -ldl
}
stop() {
    for f in $dev.slave.pid $dev.socat.pid; do
        [ -f $f ] || continue
        pid=$(cat $f); kill "$pid" 2>/dev/null || true
        # wait until it has gone: a dying socat removes its links, also those of a new one
        for i in $(seq 50); do grep -qs '^State:.[^Z]' /proc/$pid/status || break; sleep 0.1; done
        rm -f $f
    done
}
start() {
    stop
    shim
    rm -f $dev.regs $dev
    [ -L "$port" ] && rm -f "$port" || true
    socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link=$dev & echo $! > $dev.socat.pid
    for i in $(seq 50); do [ -e $dev ] && [ -e "$port" ] && break; sleep 0.1; done
    python3 "$here/slave.py" $dev "$1" --address "${2:-1}" --dump $dev.regs & echo $! > $dev.slave.pid
    sleep 0.3
}
case "$1" in
    start) start "$2" "$3" ;;
    stop) stop ;;
    shim) shim ;;
    run) start "$2"; shift 2; rc=0; LD_PRELOAD=/tmp/ptyshim.so MONO_IOMAP=all "$@" || rc=$?; stop; exit $rc ;;
    *) echo "usage: $0 start REGFILE [ADDRESS] | stop | shim | run REGFILE COMMAND..." >&2; exit 2 ;;
esac
