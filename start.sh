#!/bin/bash
# Builds and starts one of the programs: ./start.sh aim | ./start.sh mobile
# AIM uses the user's display, or an Xvfb screen when there is none. AimsMobile always runs in
# an Xvfb screen of 240x320, the device's screen, on display :77 (MOBILE_DISPLAY overrides it).
set -e
cd "$(dirname "$0")"
case "$1" in
  aim) project=001_AIM/src/AIM.vbproj; exe=AIM.exe ;;
  mobile) project=002_AimsMobile/src/AimsMobile.vbproj; exe=AimsMobile.exe ;;
  *) echo "usage: $0 aim|mobile" >&2; exit 2 ;;
esac
dotnet build "$project" -nologo -v q
# The stand-ins: prices come from stubs/WebStandIn/prices.csv (symbol,price lines; edit it
# freely, it is read for each request).
. stubs/stand-ins.sh 8642 "$PWD/stubs/WebStandIn/prices.csv"
cd "$(dirname "$project")/bin/Debug/net48"
export MONO_IOMAP=all
if [ "$1" = mobile ]; then
  export DISPLAY=${MOBILE_DISPLAY:-:77}
  Xvfb "$DISPLAY" -screen 0 240x320x24 -nolisten tcp & screen=$!
  sleep 1
  # As the device shell does, the window manager gives each (Maximized) form the whole screen.
  matchbox-window-manager -use_titlebar no & shell=$!
  trap 'kill $web $shell $screen' EXIT
  sleep 1
  mono "$exe"
elif [ -n "$DISPLAY" ]; then mono "$exe"; else xvfb-run -a -s "-screen 0 1024x768x24" mono "$exe"; fi
