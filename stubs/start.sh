#!/usr/bin/env bash
# Builds the program and starts it with its stand-ins: Xvfb when no display is set, and the
# stand-in site as the http proxy for every web address the program names.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build src/SiNet.vbproj --nologo -v q
source stubs/env.sh
cd src/bin/Debug/net48
mono SiNet.exe "$@"
