#!/bin/sh
# Builds EasyCDBase, prepares the stand-ins of stubs/ and starts the program with mono;
# "start.sh test" runs the tests with the same stand-ins instead.
set -e
top=$(cd "$(dirname "$0")" && pwd)
dotnet build "$top/src/EasyCDBase.vbproj" -nologo -v q
mkdir -p "$top/stubs/bin" "$top/stubs/freedb"
cc -shared -fPIC -o "$top/stubs/bin/libwinmm.so" "$top/stubs/winmm.c"
export PATH="$top/stubs:$PATH"
export LD_LIBRARY_PATH="$top/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export FREEDB_DRIVES="${FREEDB_DRIVES:-$top/stubs/drives}"
export FREEDB_DATA="${FREEDB_DATA:-$top/stubs/freedb}"
[ "$1" = test ] && exec dotnet test "$top/tests/EasyCDBase.Tests"
exec mono "$top/src/bin/Debug/net48/EasyCDBase.exe" "$@"
