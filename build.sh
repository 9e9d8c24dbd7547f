#!/usr/bin/env bash
# Builds every project and runs every test (README: "Build and test").
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
export FONTCONFIG_FILE="$PWD/stubs/fonts/fonts.conf"   # the program's fonts (stubs/fonts)
dotnet build Cyrimex.sln -nologo -v q
xvfb-run -a dotnet test Cyrimex.sln --no-build -nologo -m:1
