#!/bin/bash
# Builds the program and starts it here under Mono. With no display set it brings up Xvfb
# with a system tray (trayer); everything it started ends when the program exits.
set -e
cd "$(dirname "$0")"
dotnet build src/IxdeTor.vbproj -nologo -v q
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:77
    Xvfb :77 -screen 0 1280x800x24 >/dev/null 2>&1 & pids+=($!)
    sleep 1
    trayer --edge bottom --align right --widthtype pixel --width 240 --height 28 >/dev/null 2>&1 & pids+=($!)
fi
cd src/bin/Debug/net48
MONO_IOMAP=all mono IxdeTor.exe
