#!/bin/bash
# Builds and starts one of the programs: ./start.sh aim | ./start.sh mobile
# AIM uses the user's display, or an Xvfb screen when there is none.
set -e
cd "$(dirname "$0")"
case "$1" in
  aim) project=001_AIM/src/AIM.vbproj; exe=AIM.exe ;;
  *) echo "usage: $0 aim|mobile" >&2; exit 2 ;;
esac
dotnet build "$project" -nologo -v q
cd "$(dirname "$project")/bin/Debug/net48"
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then mono "$exe"; else xvfb-run -a -s "-screen 0 1024x768x24" mono "$exe"; fi
