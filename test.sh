#!/usr/bin/env bash
# Installs what a fresh Debian machine lacks, restores, builds the suite and runs every test
# under Xvfb with Mono.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || [ ! -e /usr/include/X11/Xlib.h ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb libx11-dev gcc >/dev/null
fi
dotnet build Suite.slnx -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
home=$(mktemp -d)   # each run starts with an empty Documents folder and Mono registry
status=0
for tests in 001_SyroDex/tests/bin/Debug/SyroDex.Tests.dll 002_GFEngine/tests/bin/Debug/GFEngine.Tests.dll 003_GFTray/tests/bin/Debug/GFTray.Tests.dll; do
  # Xvfb now and then refuses a new connection ("Could not open display"): such a run starts again.
  for try in 1 2 3; do
    rc=0; HOME="$home" MONO_IOMAP=all timeout 600 xvfb-run -a mono "$runner" "$tests" -parallel none -noshadow > "$home/run.log" 2>&1 || rc=$?
    cat "$home/run.log"
    grep -q "Could not open display" "$home/run.log" || break
  done
  [ $rc -eq 0 ] || status=1
done
exit $status
