#!/usr/bin/env bash
# Stand-in for a serial device: the DAQ unit, or the fuel scale. It makes the port ./COM<PORT> in
# the working folder (a pty pair made with socat: the program opens ./COM<PORT>, this writes to
# ./DEV<PORT>), sends each row of FILE as it is, as one line ending CR LF, one row every INTERVAL
# seconds (default 0.1), then stays connected and silent until it is stopped. The rows go from a
# background job, so that TERM or INT stops it even while a full port holds its write back.
# Usage: serial-device.sh PORT FILE [INTERVAL]
set -eu
port=$1 file=$2 interval=${3:-0.1}
rm -f "COM$port" "DEV$port"
socat "pty,raw,echo=0,link=COM$port" "pty,raw,echo=0,link=DEV$port" &
cable=$!
sender=
trap 'kill $cable $sender 2>/dev/null' EXIT
trap 'exit 0' INT TERM
while [ ! -e "DEV$port" ]; do sleep 0.05; done
exec 3>"DEV$port"
while IFS= read -r row || [ -n "$row" ]; do
  printf '%s\r\n' "$row" >&3
  sleep "$interval"
done < "$file" &
sender=$!
wait $sender $cable
