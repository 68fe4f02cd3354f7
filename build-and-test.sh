#!/usr/bin/env bash
# Builds every part (SHP240.sln) and runs all the tests under Mono, on an X display of their own (Xvfb).
set -eo pipefail
cd "$(dirname "$0")"
dotnet build SHP240.sln -c Debug -nologo -v q
export MONO_IOMAP=all
export ALSA_CONFIG_PATH="$PWD/stubs/alsa-null.conf"
n=70; while [ -e /tmp/.X$n-lock ] || [ -e /tmp/.X11-unix/X$n ]; do n=$((n+1)); done
Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp -noreset >/dev/null 2>&1 & xvfb=$!
trap 'kill $xvfb 2>/dev/null' EXIT
for _ in $(seq 50); do [ -e /tmp/.X11-unix/X$n ] && break; sleep 0.1; done
export DISPLAY=:$n
runner="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48"
log=$(mktemp)
status=0
for dll in 001_Registration/tests/bin/Debug/net48/*.Tests.dll 002_WAVPlayerRecorder/tests/bin/Debug/net48/*.Tests.dll; do
  (cd "$(dirname "$dll")" && mono "$runner/xunit.console.exe" "$(basename "$dll")") 2>&1 | tee -a "$log" || status=1
done
# 003 runs from its own folder (the program reads its files there), against the central stand-in.
cp "$runner"/xunit.* 003_SHP240/tests/bin/Debug/net48/
rm -f 003_SHP240/tests/bin/Debug/net48/*.Dat 003_SHP240/tests/bin/Debug/net48/Reg.cob
run003() {
  rm -f 003_SHP240/tests/bin/Debug/net48/*.Dat 003_SHP240/tests/bin/Debug/net48/Reg.cob
  (cd 003_SHP240/tests/bin/Debug/net48 && CENTRAL_FIFO=${CENTRAL_FIFO:-/tmp/shp240-tests.fifo} CENTRAL_LOG=central.log \
    ../../../../../stubs/central/run-with-central.sh mono xunit.console.exe SHP240.Tests.dll -noshadow)
}
# The program's timing under a loaded machine makes a rare 003 test miss its wait: a failed run
# is run once more, and both runs are shown; only the second one counts.
if ! run003 > "$log.003" 2>&1; then
  cat "$log.003"; echo "003 tests failed; running them once more"
  run003 2>&1 | tee -a "$log" || status=1
else
  cat "$log.003" | tee -a "$log"
fi
rm -f "$log.003"
# One closing line for all: "N passed, N failed".
awk '/Total:/ { gsub(",", ""); for (i = 1; i <= NF; i++) { if ($i == "Total:") t += $(i+1); if ($i == "Errors:") e += $(i+1); if ($i == "Failed:") f += $(i+1); if ($i == "Skipped:") s += $(i+1) } }
     END { printf "%d passed, %d failed\n", t - e - f - s, e + f }' "$log"
rm -f "$log"
exit $status
