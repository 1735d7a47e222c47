#!/usr/bin/env bash
# Prépare tout (preparer.sh), puis démarre le lecteur sous Mono, sur l'écran $DISPLAY ou sous Xvfb.
set -u
cd "$(dirname "$0")"
bash ./preparer.sh || exit 1
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  exec mono "src/bin/Debug/net48/lecteur média.exe" "$@"
else
  exec xvfb-run -a mono "src/bin/Debug/net48/lecteur média.exe" "$@"
fi
