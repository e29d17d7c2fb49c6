#!/usr/bin/env bash
# Builds the library, the stand-ins, the program and the tests, then runs the tests on Mono
# under Xvfb. Installs and starts what they need first (scripts/setup.sh).
set -eu
here=$(cd "$(dirname "$0")/.." && pwd)
bash "$here/scripts/setup.sh"
cd "$here"
dotnet build tests/Tests.vbproj -nologo -v q -clp:ErrorsOnly
# the runner goes beside the tests and takes their config: the program's settings are read from
# the entry program's .config under Mono
out=tests/bin/Debug/net48
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$out/"
cp "$out/Tests.dll.config" "$out/xunit.console.exe.config"
export LANG=ja_JP.UTF-8 TZ=Asia/Tokyo MONO_IOMAP=all
rc=0
# no input: what the tests start (xdg-open and the helpers it tries) must not wait on a terminal
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$out/xunit.console.exe" "$out/Tests.dll" -noappdomain -parallel none -xml tests/bin/results.xml </dev/null || rc=$?
python3 - "$here/tests/bin/results.xml" <<'PY' || true
import sys, xml.etree.ElementTree as E
a = E.parse(sys.argv[1]).getroot().find('assembly')
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {a.get('skipped')} skipped")
PY
exit $rc
