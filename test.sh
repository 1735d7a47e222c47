#!/usr/bin/env bash
# Prépare tout (preparer.sh), puis lance les tests sous Mono et Xvfb; finit par « N passed, N failed ».
set -u
cd "$(dirname "$0")"
bash ./preparer.sh || exit 1
dotnet build tests/tests.vbproj -nologo -v q || exit 1
export MONO_IOMAP=all
export XDG_CONFIG_HOME=$(mktemp -d)
rm -f /tmp/lecteur-tests.xml
xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
  tests/bin/Debug/net48/tests.dll -noshadow -noappdomain -xml /tmp/lecteur-tests.xml "$@"
/usr/bin/python3 - <<'PY'
import xml.etree.ElementTree as ET, sys
try:
    a = ET.parse('/tmp/lecteur-tests.xml').getroot().find('assembly')
    passed, failed = int(a.get('passed')), int(a.get('failed')) + int(a.get('errors', 0))
except Exception:
    passed, failed = 0, 1
print(f"{passed} passed, {failed} failed")
sys.exit(1 if failed else 0)
PY
