#!/usr/bin/env bash
# Starts the device stand-in on a socat pseudo-terminal pair and WL21MM.exe beside it. The program
# sees the stand-in as the serial port /dev/ttyUSB90 (通信ﾎﾟｰﾄ設定). The device's state is kept in
# the file given as the first argument (default: stubs/WL21MMDevice/state.txt). Needs root (a link
# in /dev) and a display (DISPLAY).
set -u
cd "$(dirname "$0")/.."
state=$(realpath -m "${1:-stubs/WL21MMDevice/state.txt}")
dotnet build src/WL21MM.vbproj -nologo -v q || exit 1
dotnet build stubs/WL21MMDevice/WL21MMDevice.vbproj -nologo -v q || exit 1

work=$(mktemp -d)
pids=()
trap 'kill "${pids[@]}" 2>/dev/null; rm -rf "$work"' EXIT
socat pty,link=/dev/ttyUSB90,raw,echo=0 pty,link="$work/device",raw,echo=0 & pids+=($!)
for _ in $(seq 50); do [ -e "$work/device" ] && break; sleep 0.1; done
mono stubs/WL21MMDevice/bin/Debug/net48/WL21MMDevice.exe "$work/device" "$state" & pids+=($!)

LD_PRELOAD="$PWD/stubs/WL21MMDevice/bin/Debug/net48/libptyioctl.so" MONO_IOMAP=all \
    mono src/bin/Debug/net48/WL21MM.exe
