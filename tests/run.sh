#!/usr/bin/env bash
# Builds the program, its stand-ins and its tests, starts what the tests need (Xvfb when no
# display is set, the stand-in site as the http proxy), then runs every test. An argument runs
# only the tests whose full names match it.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/SiNet.Tests/SiNet.Tests.vbproj --nologo -v q
# Songs change only when a test posts one.
SONG_SECONDS=3600 source stubs/env.sh
# xdg-open hands each page the program opens to this recorder.
export BROWSER="$PWD/tests/record-page.sh" SINET_PAGES="$PWD/tests/SiNet.Tests/bin/pages.txt"
: > "$SINET_PAGES"
cd tests/SiNet.Tests/bin/Debug/net48
mono SiNet.Tests.exe "$@"
