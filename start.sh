#!/usr/bin/env bash
# Builds and starts the program against the drive stand-in: socat makes a pseudo-terminal pair,
# the stand-in answers on one end and COM1 points at the other. Stops what it started on exit.
#   DRIVE_MACS    MAC IDs the stand-in answers for (comma list, default 1)
#   DRIVE_VALUES  optional file of attr=value lines the stand-in starts with
set -eu
top=$(cd "$(dirname "$0")" && pwd)
dotnet build -nologo -v q "$top/src/MasterOfSVnetII.vbproj" >/dev/null
dotnet build -nologo -v q "$top/stubs/DriveStandIn/DriveStandIn.vbproj" >/dev/null
dir=$(mktemp -d /tmp/svnet.XXXX)
socat pty,raw,echo=0,link="$dir/com1" pty,raw,echo=0,link="$dir/drive" &
pids=$!
trap 'kill $pids 2>/dev/null; rm -rf "$dir"' EXIT
for _ in $(seq 50); do [ -e "$dir/com1" ] && [ -e "$dir/drive" ] && break; sleep 0.1; done
mono "$top/stubs/DriveStandIn/bin/Debug/net48/DriveStandIn.exe" "$dir/drive" "${DRIVE_MACS:-1}" ${DRIVE_VALUES:+"$DRIVE_VALUES"} &
pids="$pids $!"
export COM1="$dir/com1" MONO_IOMAP=all
mkdir -p "$HOME/Desktop"   # the program's file dialogs and paths start at the desktop
cd "$top/src/bin/Debug/net48"
if [ -n "${DISPLAY:-}" ]; then mono MasterOfSVnetII.exe; else xvfb-run -a mono MasterOfSVnetII.exe; fi
