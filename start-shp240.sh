#!/usr/bin/env bash
# Starts 003_SHP240 as on a desktop, with its stand-ins: the time server (stubs/ntp), the central
# on a pseudo-terminal line (stubs/central; commands to $CENTRAL_FIFO, default /tmp/central.fifo)
# and the null sound device. Without a display ($DISPLAY unset) it runs on Xvfb. Needs root.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
export MONO_IOMAP=all ALSA_CONFIG_PATH="$root/stubs/alsa-null.conf"
python3 "$root/stubs/ntp/ntpserver.py" & ntp=$!
trap 'kill $ntp 2>/dev/null' EXIT
cd "$root/003_SHP240/src/bin/Debug/net48"
if [ -n "${DISPLAY:-}" ]; then
  "$root/stubs/central/run-with-central.sh" mono SHP240.exe "$@"
else
  xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" "$root/stubs/central/run-with-central.sh" mono SHP240.exe "$@"
fi
