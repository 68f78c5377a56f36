#!/bin/bash
# Installs what a clean machine lacks, builds both programs with their stand-ins, runs all tests.
set -e
cd "$(dirname "$0")"
need=""
for p in mono-complete xvfb xauth xdg-utils matchbox-window-manager; do dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"; done
if [ -n "$need" ]; then
  sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
  $sudo apt-get update -q
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -q $need
fi
# Every project is restored and built before the stand-ins start: NuGet goes through http_proxy too.
for project in tests/*/*.vbproj; do dotnet build "$project" -nologo -v q; done
# The stand-ins, with the tests' prices.
. stubs/stand-ins.sh 8643 "$PWD/tests/Shared/prices.csv"
passed=0; failed=0
for project in tests/*/*.vbproj; do
  name=$(basename "$project" .vbproj)
  out="$(dirname "$project")/bin/Debug/net48"
  log=$(mktemp)
  screen=1024x768x24
  # AimsMobile runs only in the device's screen size.
  case "$name" in AimsMobile*) screen=240x320x24 ;; esac
  (cd "$out" && MONO_IOMAP=all xvfb-run -a -s "-screen 0 $screen" \
     mono xunit.console.exe "$name.dll" -noshadow -noappdomain) 2>&1 | tee "$log" || true
  totals=$(grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*" "$log" | tail -1)
  read -r total errors fails skipped <<< "$(echo "$totals" | tr -dc '0-9 ' | tr -s ' ')"
  if [ -z "$total" ]; then total=0; errors=1; fails=0; skipped=0; fi
  passed=$((passed + total - errors - fails - skipped)); failed=$((failed + errors + fails))
  rm -f "$log"
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ]
