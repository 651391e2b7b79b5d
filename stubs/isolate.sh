#!/bin/sh
# Stand-in support, not part of the program: runs a command the way the program, the stand-in
# modem and the tests run here. It builds the preload library ptyioctl.c when needed, then runs
# the command in a private mount namespace, with /dev/null bound over each /dev/ttyS* (the
# machine's own console, which nothing of the project may open) and the library preloaded.
set -e
here=$(cd "$(dirname "$0")" && pwd)
lib="$here/bin/ptyioctl.so"
if [ ! -f "$lib" ] || [ "$here/ptyioctl.c" -nt "$lib" ]; then
    mkdir -p "$here/bin"
    gcc -shared -fPIC -O2 -o "$lib" "$here/ptyioctl.c" -ldl
fi
exec unshare -m sh -c 'for t in /dev/ttyS*; do [ -e "$t" ] && mount --bind /dev/null "$t"; done
LD_PRELOAD="$0" exec "$@"' "$lib" "$@"
