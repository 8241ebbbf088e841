#!/bin/bash
# Builds the program and its tests, starts the local MariaDB with the schema (db/start.sh) and
# runs the tests under Xvfb with a window manager (openbox, which minimizing needs), with the
# xdg-open stand-in first on PATH.
set -e
root="$(cd "$(dirname "$0")" && pwd)"
"$root/db/start.sh"
dotnet build "$root/tests/OEMI13.Tests.vbproj" -nologo -v q
cd "$root/tests/bin/Debug/net48"
PATH="$root/stubs/bin:$PATH" xvfb-run -a sh -c 'openbox & sleep 1; exec mono "$0" OEMI13.Tests.dll -parallel none "$@"' \
  "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" "$@"
