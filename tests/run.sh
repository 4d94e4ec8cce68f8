#!/usr/bin/env bash
# Builds the program and its tests, starts MariaDB and the service stand-in (stubs/servicios.sh)
# and Xvfb when there is no display (its id in /tmp/obroto-xvfb.pid), and runs the tests under Mono; ends with "N passed, N failed".
set -e
cd "$(dirname "$0")/.."
dotnet build -v q -nologo tests/ObroTo.Tests.vbproj
bash stubs/servicios.sh
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  echo $! > /tmp/obroto-xvfb.pid
  export DISPLAY=:97; sleep 2
fi
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
set +e
(cd tests/bin/Debug/net48 && LANG=es_MX.UTF-8 MONO_IOMAP=all mono "$runner" ObroTo.Tests.dll -parallel none -xml /tmp/obroto-tests.xml)
rc=$?
python3 - <<'PY'
import xml.etree.ElementTree as E
a = E.parse('/tmp/obroto-tests.xml').getroot().find('assembly')
print(f"{a.get('passed')} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed")
PY
exit $rc
