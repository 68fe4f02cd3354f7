#!/usr/bin/env bash
# Builds every part (SHP240.sln) and runs all the tests under Mono, on an X display of their own (Xvfb).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build SHP240.sln -c Debug -nologo -v q
export MONO_IOMAP=all
export ALSA_CONFIG_PATH="$PWD/stubs/alsa-null.conf"
n=70; while [ -e /tmp/.X$n-lock ] || [ -e /tmp/.X11-unix/X$n ]; do n=$((n+1)); done
Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp -noreset >/dev/null 2>&1 & xvfb=$!
trap 'kill $xvfb 2>/dev/null' EXIT
for _ in $(seq 50); do [ -e /tmp/.X11-unix/X$n ] && break; sleep 0.1; done
export DISPLAY=:$n
runner="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
status=0
for dll in */tests/bin/Debug/net48/*.Tests.dll; do
  (cd "$(dirname "$dll")" && mono "$runner" "$(basename "$dll")") || status=1
done
exit $status
