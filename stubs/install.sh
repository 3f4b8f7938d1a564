#!/usr/bin/env bash
# Puts the stand-ins beside Suite2Try.exe in the folder given: Suite2Net.exe, the same program as
# wiseupdt.exe and Timber1.exe, and libshell32.so for the shell's SHFileOperation.
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/Suite2Net" -c Release -o "$1" -nologo -v q
cp "$1/Suite2Net.exe" "$1/wiseupdt.exe"
cp "$1/Suite2Net.exe" "$1/Timber1.exe"
gcc -shared -fPIC -O2 -Wall -o "$1/libshell32.so" "$here/shell32.c"
