#!/usr/bin/env bash
# Builds the program, the drive stand-in and the tests, then runs the tests under Mono and Xvfb.
# The runner is copied beside the tests, so the program finds its files beside "its" executable.
set -eu
cd "$(dirname "$0")/.."
dotnet build -nologo -v q stubs/DriveStandIn/DriveStandIn.vbproj
dotnet build -nologo -v q tests/MasterOfSVnetII.Tests/MasterOfSVnetII.Tests.vbproj
out=tests/MasterOfSVnetII.Tests/bin/Debug/net48
cp "$HOME"/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.* "$out/"
cd "$out"
# A home and a temp folder of their own: Mono's file dialog opens at the last folder its config in
# the home names, and deadlocks when the user clicks OK while it makes thumbnails of pictures there.
export TMPDIR=$(mktemp -d) HOME=$(mktemp -d)
trap 'rm -rf "$TMPDIR" "$HOME"' EXIT
# The program's file dialogs and paths start at the user's desktop, which a bare machine lacks.
mkdir -p "$HOME/Desktop"
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe MasterOfSVnetII.Tests.dll -parallel none -noshadow "$@"
