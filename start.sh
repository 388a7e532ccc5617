#!/bin/bash
# Starts the wizard under Mono. A Windows desktop has HKCU\Control Panel\Desktop with
# ScreenSaveActive, which the wizard reads and writes: it is made in Mono's registry where it is
# absent. The board's stand-in works on a copy of stubs/QstTune/board.ini, made on first start.
cd "$(dirname "$0")"
desktop="$HOME/.mono/registry/CurrentUser/control panel/desktop"
if [ ! -f "$desktop/values.xml" ]; then
    mkdir -p "$desktop"
    echo '<values><value name="ScreenSaveActive" type="string">1</value></values>' > "$desktop/values.xml"
fi
[ -f build/board.ini ] || cp stubs/QstTune/board.ini build/board.ini
export QSTTUNE_BOARD="${QSTTUNE_BOARD:-$PWD/build/board.ini}"
export MONO_IOMAP=all
exec mono build/GalriRio.exe "$@"
