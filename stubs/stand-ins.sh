# Sourced by start.sh and test.sh with a port and a prices file: builds the stand-ins, runs the
# web stand-in there as the programs' HTTP proxy and puts the Explorer stand-in on PATH.
dotnet build stubs/WebStandIn/WebStandIn.vbproj -nologo -v q
dotnet build stubs/Explorer/Explorer.vbproj -nologo -v q
chmod +x stubs/Explorer/bin/Debug/net48/explorer.exe
mono stubs/WebStandIn/bin/Debug/net48/WebStandIn.exe "$1" "$2" & web=$!
trap 'kill $web' EXIT
export http_proxy=http://127.0.0.1:$1
export PATH="$PWD/stubs/Explorer/bin/Debug/net48:$PATH"
