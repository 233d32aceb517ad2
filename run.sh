#!/bin/bash
# Builds the program and starts it with the serial stand-in (stubs/serial-standin.sh): its port
# is listed in the COM box, and whatever is written at the far end shows in the window.
set -e
root="$(cd "$(dirname "$0")" && pwd)"
cd "$root"
dotnet build src/obtaLia.vbproj
bash stubs/serial-standin.sh start
trap 'bash stubs/serial-standin.sh stop' EXIT
LD_PRELOAD="$root/stubs/bin/pty-modem-shim.so" MONO_IOMAP=all mono src/bin/Debug/net48/obtaLia.exe
