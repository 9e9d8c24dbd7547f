#!/usr/bin/env bash
# Stand-in for the GSM modem (stubs/GsmModem): builds the LD_PRELOAD library (ptyioctl.c) if needed,
# starts the simulated modem (gsm_modem.py) in the background unless it already runs, and prints the
# library's path, which the program must be started with:
#   LD_PRELOAD="$(bash stubs/GsmModem/start.sh)" mono Cyrimex.exe
# GSM_MODEM_LINK: where the modem appears (default /dev/ttyUSB0);
# GSM_MODEM_DIR: its state and log (default /tmp/gsmmodem). Stop it: kill "$(cat "$GSM_MODEM_DIR/pid")".
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
dir=${GSM_MODEM_DIR:-/tmp/gsmmodem}
link=${GSM_MODEM_LINK:-/dev/ttyUSB0}
lib=$here/bin/ptyioctl.so
mkdir -p "$here/bin" "$dir"
[ "$lib" -nt "$here/ptyioctl.c" ] || gcc -shared -fPIC -O2 -o "$lib" "$here/ptyioctl.c" -ldl
if ! { [ -f "$dir/pid" ] && kill -0 "$(cat "$dir/pid")" 2>/dev/null; }; then
  nohup python3 "$here/gsm_modem.py" --dir "$dir" serve --link "$link" >"$dir/modem.log" 2>&1 </dev/null &
  for _ in $(seq 50); do [ -e "$link" ] && break; sleep 0.1; done
  [ -e "$link" ] || { cat "$dir/modem.log" >&2; exit 1; }
fi
echo "$lib"
