#!/usr/bin/env bash
# Builds the program, the device stand-in and the tests, then runs the tests under Xvfb, with the
# stand-in on one socat pseudo-terminal pair and nothing on another. Needs root (links in /dev).
set -u
cd "$(dirname "$0")/.."
dotnet build stubs/WL21MMDevice/WL21MMDevice.vbproj -nologo -v q || exit 1
dotnet build tests/WL21MM.Tests.vbproj -nologo -v q || exit 1

work=$(mktemp -d)
pids=()
trap 'kill "${pids[@]}" 2>/dev/null; rm -rf "$work"' EXIT
display=:$((90 + RANDOM % 100))
Xvfb "$display" -screen 0 1280x1024x24 >/dev/null 2>&1 & pids+=($!)
socat pty,link=/dev/ttyUSB90,raw,echo=0 pty,link="$work/device",raw,echo=0 & pids+=($!)
socat pty,link=/dev/ttyUSB91,raw,echo=0 pty,link="$work/silent",raw,echo=0 & pids+=($!)
for _ in $(seq 50); do [ -e "$work/device" ] && [ -e "$work/silent" ] && break; sleep 0.1; done
mono stubs/WL21MMDevice/bin/Debug/net48/WL21MMDevice.exe "$work/device" "$work/state.txt" & pids+=($!)
sleep 1

out=tests/bin/Debug/net48
WL21MM_TEST_PORT=/dev/ttyUSB90 WL21MM_TEST_SILENT_PORT=/dev/ttyUSB91 WL21MM_TEST_STATE="$work/state.txt" \
LD_PRELOAD="$PWD/stubs/WL21MMDevice/bin/Debug/net48/libptyioctl.so" DISPLAY="$display" MONO_IOMAP=all \
    mono --debug "$out/xunit.console.exe" "$out/WL21MM.Tests.dll" -noappdomain -noshadow -xml "$work/result.xml" "$@"
rc=$?
python3 - "$work/result.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed")
PY
exit $rc
