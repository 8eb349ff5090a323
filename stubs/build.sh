#!/bin/sh
# Builds the stand-ins: the native library for the Windows DLL calls (found through
# LD_LIBRARY_PATH=stubs), and the installer that the stand-in update server hands out.
set -e
here=$(cd "$(dirname "$0")" && pwd)
gcc -shared -fPIC -O2 -o "$here/libwinapi.so" "$here/winapi.c" -lX11
dotnet build -nologo -v q "$here/installer/installer.vbproj"
mkdir -p "$here/updateserver/securedownloads"
cp "$here/installer/bin/Debug/net48/installer.exe" "$here/updateserver/securedownloads/ctimerdx.exe"
