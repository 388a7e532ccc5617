#!/bin/bash
# Builds the wizard and its stand-ins into build/. "bash build.sh test" also builds the tests
# and runs them (they open windows: give them a display, e.g. under xvfb-run).
set -e
cd "$(dirname "$0")"
dotnet build src/GalriRio.vbproj -c Release -o build -nologo -v q
gcc -shared -fPIC -O2 -o build/libUser32.so stubs/User32/user32.c
gcc -shared -fPIC -O2 -o build/libQstTune.so stubs/QstTune/qsttune.c -lm
if [ "$1" = test ]; then
    dotnet build tests/Tests.vbproj -c Release -o build/tests -nologo -v q
    cp build/lib*.so build/tests/
    # A home of their own keeps the wizard's registry changes out of the user's.
    export MONO_IOMAP=all
    HOME="$PWD/build/tests/home" mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
        build/tests/Tests.exe -noshadow -parallel none
fi
