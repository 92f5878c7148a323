#!/bin/bash
# Starts App (part 001) with its update-service stand-in: start-app.sh [program version [library version]]
cd "$(dirname "$0")"
app=001_DatabaseDataSets/src/bin/Debug/net48/App.exe
[ -f "$app" ] || dotnet build App.sln || exit 1
folder=$(mktemp -d)
echo "${1:-1.0.0}" > "$folder/version.txt"
[ -n "$2" ] && echo "$2" > "$folder/bib.txt"
mono stubs/UpdateService/bin/Debug/net48/UpdateService.exe "$folder" 8735 &
service=$!
for i in {1..80}; do (echo > /dev/tcp/127.0.0.1/8735) 2>/dev/null && break; sleep 0.25; done
trap 'kill $service 2>/dev/null; wait $service 2>/dev/null; rm -rf "$folder"' EXIT
run=(); [ -z "$DISPLAY" ] && run=(xvfb-run -a)
MONO_IOMAP=all "${run[@]}" mono "$app"
