#!/usr/bin/env bash
# Builds every project and runs every test (README: "Build and test"). Run as root: it installs
# what is missing from Debian's packages and starts CUPS (stubs/cups/setup.sh) for the print tests.
set -euo pipefail
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v gcc >/dev/null \
   || ! command -v python3 >/dev/null || ! command -v pdftotext >/dev/null || [ ! -d /usr/share/fonts/truetype/farsiweb ]; then
  apt-get update -qq
  apt-get install -y -qq mono-complete xvfb xauth gcc libc6-dev python3 fonts-farsiweb poppler-utils >/dev/null
fi
bash stubs/cups/setup.sh
export MONO_IOMAP=all
export FONTCONFIG_FILE="$PWD/stubs/fonts/fonts.conf"   # the program's fonts (stubs/fonts)
dotnet build Cyrimex.sln -nologo -v q
xvfb-run -a dotnet test Cyrimex.sln --no-build -nologo -m:1
