#!/usr/bin/env bash
# Starts CT435 Utilities with its stand-ins: the CT435 stand-in on a socat pseudo-terminal pair
# linked as COM3 in run/, where the program starts. Arguments go to the CT435 stand-in:
# [address] [input 1 °C] [input 2 °C] [output 1 %] [output 2 %]
. "$(dirname "$0")/env.sh"
cd "$run" && rm -f COM3 ct435.dev
socat pty,raw,echo=0,link=COM3 pty,raw,echo=0,link=ct435.dev &
socat_pid=$!
while [ ! -e ct435.dev ]; do sleep 0.1; done
mono "$root/stubs/CT435/bin/Debug/net48/CT435.exe" ct435.dev "$@" &
device_pid=$!
mono "$root/src/bin/Debug/net48/CT435GUI.exe"
kill $device_pid $socat_pid 2>/dev/null
