#!/usr/bin/env bash
# Stand-in for a serial line with a module on it: runs the command it is given with
# STANDIN_LINE set to a virtual serial port (socat) that module.sh answers on.
here=$(cd "$(dirname "$0")" && pwd)
[ -f "$here/ptyioctl.so" ] || gcc -shared -fPIC -o "$here/ptyioctl.so" "$here/ptyioctl.c" -ldl || exit 1
export STANDIN_LINE=/tmp/i7kbasic-line
rm -f "$STANDIN_LINE"
socat PTY,link="$STANDIN_LINE",raw,echo=0 EXEC:"bash $here/module.sh 01 STANDIN" &
line=$!
while [ ! -e "$STANDIN_LINE" ] && kill -0 "$line" 2>/dev/null; do sleep 0.1; done
echo "Com port: $STANDIN_LINE"
LD_PRELOAD="$here/ptyioctl.so" "$@"
status=$?
kill "$line"
exit $status
