#!/usr/bin/env bash
# Installs what the build and the tests need, builds, and runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
if ! dpkg -s mono-complete xvfb fonts-ipafont-gothic >/dev/null 2>&1; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb fonts-ipafont-gothic
fi
dotnet build tests/tests.vbproj
xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/tests.dll -parallel none
