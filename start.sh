#!/usr/bin/env bash
# Starts DAQ Monitor here: builds it, then runs it under Mono in the working folder (where its
# port ./COM<n> is made), through the receive-event launcher of stubs/, with the pty library
# preloaded, and under Xvfb when there is no display. Mono's file dialogs start in ~/Desktop and
# open nothing where it is missing, so it is made.
# Usage: start.sh CALFILE
set -eu
here=$(cd "$(dirname "$0")" && pwd)
dotnet build -nologo -v q "$here/stubs/SerialEvents/SerialEvents.vbproj" >&2
bin=$here/stubs/SerialEvents/bin/Debug/net48
mkdir -p "$HOME/Desktop"
export LD_PRELOAD=$bin/ptyioctl.so MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  exec mono "$bin/SerialEvents.exe" "$@"
else
  exec xvfb-run -a -s "-screen 0 1600x1200x24" mono "$bin/SerialEvents.exe" "$@"
fi
