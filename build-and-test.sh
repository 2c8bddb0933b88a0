#!/usr/bin/env bash
# Installs what is missing (Mono and Xvfb from Debian's packages, NuGet packages), builds every project
# and runs all tests under Mono, with Windows Forms on a virtual display.
set -euo pipefail
cd "$(dirname "$0")"

if ! dpkg -s mono-complete xvfb xauth >/dev/null 2>&1; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends mono-complete xvfb xauth
fi

dotnet build Setup.slnx

runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
tests=(tests/SetupTests/bin/Debug/net48/SetupTests.dll
       tests/InformUpTests/bin/Debug/net48/InformUpTests.dll
       tests/MantisConnectTests/bin/Debug/net48/MantisConnectTests.dll)
log="$(mktemp)"
status=0
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" "${tests[@]}" -parallel none 2>&1 | tee "$log" || status=$?
awk '/GRAND TOTAL:/ { print "Tests: " ($3 - $4 - $5 - $6) " passed, " ($4 + $5) " failed, " $6 " skipped" }' "$log"
rm -f "$log"
exit "$status"
