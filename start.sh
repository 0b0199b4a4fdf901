#!/bin/bash
# Builds the program and starts it here under Mono with the stand-ins from stubs/: the feed
# server (127.0.0.1:8931) and the NTP time server (UDP 127.0.0.1:123, with a hosts entry that
# points stdtime.gov.hk at 127.0.0.1). With no display set it brings up Xvfb with a system
# tray (trayer). Everything it started ends when the program (and any restart of it) exits.
set -e
cd "$(dirname "$0")"
dotnet build src/IxdeTor.vbproj -nologo -v q
grep -q "stdtime.gov.hk" /etc/hosts || echo "127.0.0.1 stdtime.gov.hk" >> /etc/hosts
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
python3 stubs/feed_server.py 8931 2>/dev/null & pids+=($!)
python3 stubs/ntp_server.py 123 & pids+=($!)
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:77
    Xvfb :77 -screen 0 1280x800x24 >/dev/null 2>&1 & pids+=($!)
    sleep 1
    trayer --edge bottom --align right --widthtype pixel --width 240 --height 28 >/dev/null 2>&1 & pids+=($!)
fi
export MONO_HELP_VIEWER="$PWD/stubs/help_viewer.sh"
[ -e /dev/snd ] || export ALSA_CONFIG_PATH="$PWD/stubs/asound.conf"
cd src/bin/Debug/net48
MONO_IOMAP=all mono IxdeTor.exe
# A language change restarts the program as a new process: keep the stand-ins until it ends too.
while pgrep -f "bin/Debug/net48/IxdeTor.exe" > /dev/null; do sleep 1; done
