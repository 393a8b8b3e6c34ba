#!/bin/sh
# Stand-in for the Windows desktop around the program: builds libuser32.so from user32.c, creates
# HKCU\Control Panel\Desktop in Mono's registry when it is missing, puts explorer.exe on PATH, then
# runs the given command, under xvfb-run when there is no X display.
stubs=$(cd "$(dirname "$0")" && pwd)
gcc -shared -fPIC -o "$stubs/libuser32.so" "$stubs/user32.c" || exit 1
mkdir -p "$HOME/.mono/registry/CurrentUser/control panel/desktop"
export PATH="$stubs:$PATH" LD_LIBRARY_PATH="$stubs${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
if [ -z "$DISPLAY" ]; then
    exec xvfb-run -a "$@"
fi
exec "$@"
