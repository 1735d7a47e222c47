#!/usr/bin/env bash
# Prépare tout (preparer.sh), puis lance les tests sous Mono et Xvfb; finit par « N passed, N failed ».
set -u
cd "$(dirname "$0")"
export LECTEUR_SERVEUR=${LECTEUR_SERVEUR:-/tmp/lecteur-serveur}
bash ./preparer.sh || exit 1
dotnet build tests/tests.vbproj -nologo -v q || exit 1
# Le lanceur d'xunit tourne depuis le dossier des tests, qui devient le dossier du programme
# (Application.StartupPath): les programmes remplaçants y sont aussi.
sortie=tests/bin/Debug/net48
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* $sortie/
cp src/bin/Debug/net48/{rememarage,rememarage.exe,widgets.exe,"widget restart",utilitaires,"SYNC lecteur média.exe",actionsysteme} $sortie/
export MONO_IOMAP=all
export XDG_CONFIG_HOME=$(mktemp -d)
# Mono garde le dernier dossier des choix de fichier dans ~/.mono: un HOME à soi pour chaque passage.
export HOME=$(mktemp -d)
mkdir -p "$HOME/Desktop"
export RESULTATS=$(mktemp --suffix=.xml)
xvfb-run -a -s "-screen 0 1280x1024x24" mono $sortie/xunit.console.exe $sortie/tests.dll -noshadow -noappdomain -xml $RESULTATS "$@"
/usr/bin/python3 - <<'PY'
import xml.etree.ElementTree as ET, sys, os
try:
    a = ET.parse(os.environ['RESULTATS']).getroot().find('assembly')
    passed, failed = int(a.get('passed')), int(a.get('failed')) + int(a.get('errors', 0))
except Exception:
    passed, failed = 0, 1
print(f"{passed} passed, {failed} failed")
sys.exit(1 if failed else 0)
PY
