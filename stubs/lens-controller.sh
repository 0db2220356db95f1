#!/usr/bin/env bash
# Starts the lens controller stand-in (LensController/) on a pseudo-terminal linked at the port
# given, /dev/ttyUSB0 by default: builds it, starts socat in the background, and returns once
# the port is there, or at once where the port is there already. The stand-in runs until
# socat is stopped.
set -e
here=$(cd "$(dirname "$0")" && pwd)
port=${1:-/dev/ttyUSB0}
if [ -e "$port" ]; then echo "$port is there already: ZLC uses it as it is"; exit 0; fi
dotnet build "$here/LensController/LensController.vbproj" -nologo -v q >/dev/null
socat PTY,raw,echo=0,link="$port" EXEC:"mono $here/LensController/bin/Debug/net48/LensController.exe" &
for _ in $(seq 50); do [ -e "$port" ] && exit 0; sleep 0.1; done
echo "the stand-in's port $port did not appear" >&2
exit 1
