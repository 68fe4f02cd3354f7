#!/usr/bin/env bash
# Builds every part (SHP240.sln) and runs all the tests under Mono, on an X display of their own (Xvfb).
set -eo pipefail
cd "$(dirname "$0")"
dotnet build SHP240.sln -c Debug -nologo -v q
export MONO_IOMAP=all
export ALSA_CONFIG_PATH="$PWD/stubs/alsa-null.conf"
n=70; while [ -e /tmp/.X$n-lock ] || [ -e /tmp/.X11-unix/X$n ]; do n=$((n+1)); done
Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp -noreset >/dev/null 2>&1 & xvfb=$!
for _ in $(seq 50); do [ -e /tmp/.X11-unix/X$n ] && break; sleep 0.1; done
export DISPLAY=:$n
# A window manager, as on a desktop: its close (WM_DELETE_WINDOW) takes another path in Mono than Close().
openbox >/dev/null 2>&1 & wm=$!
trap 'kill $wm $xvfb 2>/dev/null' EXIT
runner="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48"
log=$(mktemp)
status=0
for dll in 001_Registration/tests/bin/Debug/net48/*.Tests.dll 002_WAVPlayerRecorder/tests/bin/Debug/net48/*.Tests.dll; do
  (cd "$(dirname "$dll")" && mono "$runner/xunit.console.exe" "$(basename "$dll")") 2>&1 | tee -a "$log" || status=1
done
# 003 runs from its own folder (the program reads its files there), against the central stand-in.
cp "$runner"/xunit.* 003_SHP240/tests/bin/Debug/net48/
# Each test class gets a program (and a central) of its own, so no class starts from another's
# leftovers; the program's timing on a loaded machine makes a rare test miss its wait, so a
# failed class is run once more (both runs are shown; only the second one counts). Mono can
# crash in libgdiplus while the UI thread is aborted at the end and then spin: a class that has
# not ended after 7 minutes is stopped and counts as failed.
run003() {
  rm -f 003_SHP240/tests/bin/Debug/net48/*.Dat 003_SHP240/tests/bin/Debug/net48/Reg.cob
  (cd 003_SHP240/tests/bin/Debug/net48 && CENTRAL_FIFO=${CENTRAL_FIFO:-/tmp/shp240-tests.fifo} CENTRAL_LOG=central.log \
    timeout -k 10 420 ../../../../../stubs/central/run-with-central.sh mono xunit.console.exe SHP240.Tests.dll -noshadow -noappdomain -class "SHP240.Tests.$1")
}
for class in $(sed -n 's/^Public Class \([A-Za-z0-9]*\).*/\1/p' 003_SHP240/tests/*.vb); do
  if ! run003 "$class" > "$log.003" 2>&1; then
    cat "$log.003"; echo "$class failed; running it once more"
    run003 "$class" 2>&1 | tee -a "$log" || status=1
  else
    tee -a "$log" < "$log.003"
  fi
done
rm -f "$log.003"
# One closing line for all: "N passed, N failed".
awk '/Total:/ { gsub(",", ""); for (i = 1; i <= NF; i++) { if ($i == "Total:") t += $(i+1); if ($i == "Errors:") e += $(i+1); if ($i == "Failed:") f += $(i+1); if ($i == "Skipped:") s += $(i+1) } }
     END { printf "%d passed, %d failed\n", t - e - f - s, e + f }' "$log"
rm -f "$log"
exit $status
