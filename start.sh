#!/usr/bin/env bash
# Starts the program with its stand-ins (README: "Start"); run as root after `bash build.sh`.
# Arguments: SMS web-service accounts for the stand-in, userName:credit[:planID] (default demo:1000:3).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
export FONTCONFIG_FILE="$PWD/stubs/fonts/fonts.conf"   # the program's fonts (stubs/fonts)
bash stubs/cups/setup.sh
mono stubs/SmsService/bin/Debug/net48/SmsService.exe "${@:-demo:1000:3}" &
sms=$!
trap 'kill $sms 2>/dev/null' EXIT
preload=$(bash stubs/GsmModem/start.sh)
cd 005_Cyrimex/src/bin/Debug/net48
# DAL.AppUtils.WriteLog writes c:\BellelixLog.txt; under MONO_IOMAP the drive is a folder here.
mkdir -p 'c:'
mkdir -p "$HOME/Desktop"   # Mono's file dialogs open there and refuse a typed path while it is missing
if [ -n "${DISPLAY:-}" ]; then
  LD_PRELOAD=$preload mono Cyrimex.exe
else
  LD_PRELOAD=$preload xvfb-run -a -s "-screen 0 1280x1024x24" mono Cyrimex.exe
fi
