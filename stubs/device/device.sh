#!/usr/bin/env bash
# Stand-in for the field module: starts or stops the simulated device.
#   device.sh start REGFILE [ADDRESS]  pty pair /dev/ttyUSB0 <-> /tmp/zdev0, the Modbus slave on
#                                      /tmp/zdev0 (its table dumped to /tmp/zdev0.regs on writes),
#                                      and the pty shim built to /tmp/ptyshim.so
#   device.sh stop
#   device.sh shim                     only build the pty shim /tmp/ptyshim.so
#   device.sh run REGFILE COMMAND...   start, run COMMAND with the shim preloaded, stop
set -e
here=$(cd "$(dirname "$0")" && pwd)
stop() {
    for f in /tmp/zdev0.slave.pid /tmp/zdev0.socat.pid; do
        [ -f $f ] && kill "$(cat $f)" 2>/dev/null || true
        rm -f $f
    done
}
shim() {
    [ /tmp/ptyshim.so -nt "$here/ptyshim.c" ] || gcc -shared -fPIC -o /tmp/ptyshim.so "$here/ptyshim.c" -ldl
}
start() {
    stop
    shim
    rm -f /tmp/zdev0.regs
    socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=/tmp/zdev0 & echo $! > /tmp/zdev0.socat.pid
    for i in $(seq 50); do [ -e /tmp/zdev0 ] && [ -e /dev/ttyUSB0 ] && break; sleep 0.1; done
    python3 "$here/slave.py" /tmp/zdev0 "$1" --address "${2:-1}" --dump /tmp/zdev0.regs & echo $! > /tmp/zdev0.slave.pid
    sleep 0.3
}
case "$1" in
    shim) [ /tmp/ptyshim.so -nt "$here/ptyshim.c" ] || gcc -shared -fPIC -o /tmp/ptyshim.so "$here/ptyshim.c" -ldl ;;
    start) start "$2" "$3" ;;
    stop) stop ;;
    shim) shim ;;
    run) start "$2"; shift 2; rc=0; LD_PRELOAD=/tmp/ptyshim.so MONO_IOMAP=all "$@" || rc=$?; stop; exit $rc ;;
    *) echo "usage: $0 start REGFILE [ADDRESS] | stop | run REGFILE COMMAND..." >&2; exit 2 ;;
esac
