#!/usr/bin/env bash
# Starts the servers and the program (main window f_main). Without a display it runs under
# xvfb-run.
set -eu
here=$(cd "$(dirname "$0")/.." && pwd)
bash "$here/scripts/setup.sh"
dotnet build "$here/001_ORDERANALYSISSYSTEM/src/ORDERANALYSISSYSTEM.vbproj" -nologo -v q -clp:ErrorsOnly
out="$here/001_ORDERANALYSISSYSTEM/src/bin/Debug/net48"
cd "$out"
# the log folder c:\ECAdviserSetting\log\: on Mono the program uses c:/ECAdviserSetting/log under the
# working folder (Mono 6.8 takes backslashes as part of a file name)
mkdir -p "c:/ECAdviserSetting/log"
export LANG=ja_JP.UTF-8 TZ=Asia/Tokyo MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  exec mono ORDER_ANALYSIS_SYSTEM.exe
else
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono ORDER_ANALYSIS_SYSTEM.exe
fi
