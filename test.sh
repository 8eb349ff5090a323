#!/bin/sh
# Builds the program, its stand-ins and its tests, and runs the tests under Mono (DISPLAY must be set).
set -e
cd "$(dirname "$0")"
sh stubs/build.sh
dotnet build -nologo -v q tests/alarmclock.Tests.vbproj
export LD_LIBRARY_PATH="$PWD/stubs" ALSA_CONFIG_PATH="$PWD/stubs/asound.conf" PATH="$PWD/stubs:$PATH" MONO_IOMAP=all
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Debug/net48/alarmclock.Tests.dll
