#!/usr/bin/env bash
# STAND-IN cable and counting terminal for InfoRecorder's serial jobs.
# Run it in the folder where InfoRecorder will run: it makes the cable there, a socat pty pair whose
# program end is a link named PORT (the CommPort setting, COM1 by default) and whose other end is
# TERM-PORT, and serves FOLDER's route.txt, master.txt and count.txt on TERM-PORT until stopped.
# InfoRecorder then needs the same library preloaded: LD_PRELOAD=<repo>/stubs/ptyioctl.so
# Usage: stubs/terminal.sh FOLDER [PORT]
set -euo pipefail
stubs=$(cd "$(dirname "$0")" && pwd)
port=${2:-COM1}
gcc -shared -fPIC -o "$stubs/ptyioctl.so" "$stubs/ptyioctl.c" -ldl
socat pty,link="$port",raw,echo=0 pty,link="TERM-$port",raw,echo=0 &
trap 'kill $!' EXIT
while [ ! -e "TERM-$port" ]; do sleep 0.1; done
LD_PRELOAD="$stubs/ptyioctl.so" mono "$stubs/Terminal/bin/Debug/net48/Terminal.exe" "TERM-$port" "$1"
