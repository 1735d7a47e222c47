#!/usr/bin/env bash
# Installe ce qui manque (paquets Debian), construit le lecteur et ses remplaçants, place les programmes
# remplaçants là où le lecteur les cherche et démarre les serveurs locaux (stubs/serveurs/demarrer.sh).
set -u
cd "$(dirname "$0")"
sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
paquets=""
for p in mono-complete xvfb xauth espeak-ng python3-pyftpdlib python3-aiosmtpd iputils-ping openssl ca-certificates-mono ffmpeg fonts-urw-base35; do
  dpkg -s $p > /dev/null 2>&1 || paquets="$paquets $p"
done
if [ -n "$paquets" ]; then
  $sudo apt-get update -qq && DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -qq $paquets > /dev/null || exit 1
fi

dotnet build stubs/programmes/programmes.vbproj -nologo -v q || exit 1
dotnet build src/lecteurmdia.vbproj -nologo -v q || exit 1

programme=stubs/programmes/bin/Debug/net48/programme.exe
for nom in rememarage rememarage.exe widgets.exe "widget restart" utilitaires "SYNC lecteur média.exe" actionsysteme; do
  cp $programme "src/bin/Debug/net48/$nom"
done
wordpad="/Program Files (x86)/Windows NT/Accessories"
$sudo mkdir -p "$wordpad" && $sudo cp $programme "$wordpad/wordpad.exe"
bash stubs/serveurs/demarrer.sh
