#!/bin/bash
# Stand-in for the serial device that these machines lack: socat makes a pseudo-terminal pair.
# The program's end is $OBTALIA_PORT (default /dev/ttyS40), which SerialPort.GetPortNames lists;
# a user or a test talks to the other end, $OBTALIA_FAR (default /tmp/obtaLia-far).
# It also builds pty-modem-shim.so; the program runs with LD_PRELOAD set to it.
#   serial-standin.sh start | stop
set -e
here="$(cd "$(dirname "$0")" && pwd)"
port="${OBTALIA_PORT:-/dev/ttyS40}"
far="${OBTALIA_FAR:-/tmp/obtaLia-far}"
pidfile=/tmp/obtaLia-standin.pid
case "$1" in
start)
    mkdir -p "$here/bin"
    gcc -shared -fPIC -O2 -o "$here/bin/pty-modem-shim.so" "$here/pty-modem-shim.c" -ldl
    "$0" stop
    socat "pty,link=$port,raw,echo=0" "pty,link=$far,raw,echo=0" >/dev/null 2>&1 &
    echo $! > "$pidfile"
    for _ in $(seq 50); do [ -e "$port" ] && [ -e "$far" ] && break; sleep 0.1; done
    [ -e "$port" ] && [ -e "$far" ] || { echo "serial stand-in did not start" >&2; exit 1; }
    echo "serial stand-in: program end $port, far end $far"
    ;;
stop)
    if [ -f "$pidfile" ]; then kill "$(cat "$pidfile")" 2>/dev/null || true; rm -f "$pidfile"; fi
    ;;
*)
    echo "usage: $0 start|stop" >&2; exit 2
    ;;
esac
