#!/usr/bin/env bash
# Builds the program and the tests, starts the device stand-in on its pseudo-terminal (and Xvfb
# when there is no display), runs every test under Mono and ends with "N passed, N failed".
set -uo pipefail
root="$(cd "$(dirname "$0")/.." && pwd)"
out="$root/tests/bin/run"
export MONO_IOMAP=all
dotnet build "$root/tests/WL21HW.Tests.vbproj" -o "$out" -nologo -v q || exit 1
# My.Application.Info.DirectoryPath is the runner's folder, so the runner sits beside the program.
pkgs="$(dotnet nuget locals global-packages -l | sed "s/^[^:]*: *//")"
cp "$pkgs"/xunit.runner.console/2.9.3/tools/net48/* "$out/"
pids=()
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:97
fi
export WL21_PORT="${WL21_PORT:-/dev/ttyUSB0}"
export WL21_DEVICE_MEMORY="$out/device-memory.txt"
rm -f "$WL21_DEVICE_MEMORY"
bash "$root/stubs/device.sh" >"$out/device.log" 2>&1 & pids+=($!)
for _ in $(seq 1 120); do [ -e "$WL21_PORT" ] && break; sleep 1; done
cd "$out"
LD_PRELOAD="$root/stubs/bin/ptymodem.so" mono xunit.console.exe WL21HW.Tests.dll -parallel none -noshadow -noappdomain >"$out/xunit.log" 2>&1 &
mpid=$!
# Mono can hang on exit while it stops the tests' UI thread: stop it by its id once the summary
# is out, or after 15 minutes.
for _ in $(seq 1 900); do
  kill -0 "$mpid" 2>/dev/null || break
  if grep -q "Total: [0-9]" "$out/xunit.log"; then sleep 2; break; fi
  sleep 1
done
kill -9 "$mpid" 2>/dev/null; wait "$mpid" 2>/dev/null
cat "$out/xunit.log"
kill "${pids[@]}" 2>/dev/null
summary=$(grep -E "Total: [0-9]+" "$out/xunit.log" | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$summary")
[ -n "$summary" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$failed" = 0 ] && [ "$errors" = 0 ] && [ "$total" -gt 0 ]
