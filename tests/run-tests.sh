#!/bin/bash
# Builds the three programs, the stand-ins in stubs/ and the tests, resets the test database
# and runs the tests under Mono in a virtual X display. Extra arguments go to the xunit runner
# (e.g. -class GofukuTests.MenuTests).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/GofukuTests/GofukuTests.vbproj -v q -nologo
# GOFUKU_DB_HOST points the tests at another server on port 5432 (default: the local cluster)
if [ -n "${GOFUKU_DB_HOST:-}" ] && [ "$GOFUKU_DB_HOST" != localhost ]; then
    export PGHOST=$GOFUKU_DB_HOST PGPASSWORD=password
fi
bash 003_GofukuSystem/db/setup.sh --reset
CFG=$(mktemp -d)
XDG_CONFIG_HOME=$CFG MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
    mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
    tests/GofukuTests/bin/Debug/net48/GofukuTests.dll -noshadow -parallel none "$@"
