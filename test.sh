#!/bin/sh
# Builds OhMemo and runs its tests under Mono on a virtual display with a window manager
# (openbox, which minimizes windows), with a fresh HOME.
set -e
cd "$(dirname "$0")"
dotnet build tests/OhMemo.Tests.vbproj -nologo -v q -o build/tests
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
HOME=$(mktemp -d) MONO_IOMAP=all xvfb-run -a sh -c 'openbox 2>/dev/null & exec mono "$@"' sh "$runner" build/tests/OhMemo.Tests.dll -parallel none -noshadow -noappdomain
