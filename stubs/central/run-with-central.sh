#!/bin/sh
# Stands in for the serial cable to the SHP240 central: runs a command (e.g. `mono SHP240.exe`)
# with /dev/ttyS0 (the SerialPort default) bound, in its own mount namespace, to one end of a
# socat pseudo-terminal pair whose other end is served by central.py.
# Usage (as root): run-with-central.sh COMMAND [ARGS...]
# Env: CENTRAL_FIFO  command FIFO of the stand-in (default /tmp/central.fifo)
#      CENTRAL_LOG   file for the stand-in's frame log (default: this script's stderr)
set -eu
here=$(cd "$(dirname "$0")" && pwd)
fifo=${CENTRAL_FIFO:-/tmp/central.fifo}
dev=/dev/ttyS0
[ $# -gt 0 ] || { echo "usage: $0 COMMAND [ARGS...]" >&2; exit 2; }
[ "$(id -u)" = 0 ] || { echo "$0: needs root (unshare -m, mount --bind)" >&2; exit 2; }

so=$here/build/ptyioctl.so
if [ ! -f "$so" ] || [ "$here/ptyioctl.c" -nt "$so" ]; then
    mkdir -p "$here/build"
    gcc -shared -fPIC -o "$so" "$here/ptyioctl.c" -ldl
fi

tmp=$(mktemp -d)
socat_pid= central_pid= made_dev=
cleanup() {
    [ -n "$central_pid" ] && kill "$central_pid" 2>/dev/null || true
    [ -n "$socat_pid" ] && kill "$socat_pid" 2>/dev/null || true
    [ -p "$fifo" ] && rm -f "$fifo"
    [ -n "$made_dev" ] && rm -f "$dev"
    rm -rf "$tmp"
}
trap cleanup EXIT
trap 'exit 130' INT
trap 'exit 143' TERM

socat pty,raw,echo=0,link="$tmp/central" pty,raw,echo=0,link="$tmp/pc" &
socat_pid=$!
i=0
until [ -e "$tmp/central" ] && [ -e "$tmp/pc" ]; do
    i=$((i + 1)); [ $i -lt 100 ] || { echo "$0: socat made no pty pair" >&2; exit 1; }
    sleep 0.05
done

[ -p "$fifo" ] || rm -f "$fifo"
if [ -n "${CENTRAL_LOG:-}" ]; then
    python3 "$here/central.py" "$tmp/central" "$fifo" </dev/null 2>>"$CENTRAL_LOG" &
else
    python3 "$here/central.py" "$tmp/central" "$fifo" </dev/null &
fi
central_pid=$!
i=0
until [ -p "$fifo" ]; do
    i=$((i + 1)); [ $i -lt 100 ] || { echo "$0: central stand-in did not start" >&2; exit 1; }
    sleep 0.05
done
echo "central stand-in: commands to $fifo (e.g. echo 'lift 5' > $fifo)" >&2

# A bind mount needs a file to mount onto. Where the machine has no /dev/ttyS0, an empty file is
# made there (the one change outside the namespace) and removed on exit.
if [ ! -e "$dev" ]; then
    touch "$dev"; made_dev=1
fi
pty=$(readlink -f "$tmp/pc")
status=0
LD_PRELOAD="$so" unshare -m --propagation private \
    sh -c 'mount --bind "$1" "$2" && shift 2 && exec "$@"' sh "$pty" "$dev" "$@" || status=$?
exit $status
