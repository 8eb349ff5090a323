#!/bin/sh
# Builds the program and starts it under Mono with the stand-ins of stubs/ (DISPLAY must be set).
set -e
cd "$(dirname "$0")"
sh stubs/build.sh
dotnet build -nologo -v q src/alarmclock.vbproj
export LD_LIBRARY_PATH="$PWD/stubs" ALSA_CONFIG_PATH="$PWD/stubs/asound.conf" PATH="$PWD/stubs:$PATH" MONO_IOMAP=all
cd src/bin/Debug/net48
exec mono alarmclock.exe "$@"
