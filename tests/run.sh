#!/bin/bash
# Builds the program and its tests, starts the serial stand-in, and runs every test under Mono
# and Xvfb with the xunit console runner, with HOME in a fresh folder so the settings store is new.
set -e
root="$(cd "$(dirname "$0")/.." && pwd)"
cd "$root"
dotnet build tests/obtaLia.Tests.vbproj
runner="$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe"
bash stubs/serial-standin.sh start
trap 'bash stubs/serial-standin.sh stop' EXIT
export HOME="$(mktemp -d)" MONO_IOMAP=all
status=0
LD_PRELOAD="$root/stubs/bin/pty-modem-shim.so" xvfb-run -a mono "$runner" tests/bin/Debug/net48/obtaLia.Tests.dll -xml "$HOME/results.xml" "$@" || status=$?
grep -o '<assembly [^>]*>' "$HOME/results.xml" | sed -E 's/.* passed="([0-9]+)" failed="([0-9]+)".*/\1 passed, \2 failed/' || true
exit $status
