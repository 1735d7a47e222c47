#!/usr/bin/env bash
# Démarre sur cette machine les remplaçants des serveurs du lecteur (FTP, HTTP, courrier: voir serveurs.py)
# sur une copie fraîche de l'arbre de départ (arbre/), et fait pointer vers 127.0.0.1 les noms d'hôtes
# fixes du code (état, mises à jour, courrier, www.google.com que le lecteur « ping »).
# Le dossier de travail est $LECTEUR_SERVEUR (par défaut /tmp/lecteur-serveur): arbre/, courrier/, serveurs.log.
set -e
ici=$(cd "$(dirname "$0")" && pwd)
travail=${LECTEUR_SERVEUR:-/tmp/lecteur-serveur}
sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo

noms="www.google.com www.google.fr google.com files.example files.player.example media-server.example player-server.example status.example status.player.example statut.serveur-exemple.example update.player-site.example mail48.lwspanel.com"
for nom in $noms; do
  grep -q "^127.0.0.1 $nom\$" /etc/hosts || echo "127.0.0.1 $nom" | $sudo tee -a /etc/hosts > /dev/null
done

[ -f "$travail/serveurs.pid" ] && kill "$(cat "$travail/serveurs.pid")" 2> /dev/null && sleep 1 || true
rm -rf "$travail"
mkdir -p "$travail/courrier"
cp -a "$ici/arbre" "$travail/arbre"
# Les dossiers vides de l'arbre de départ (git ne garde pas les dossiers vides).
cd "$travail/arbre"
mkdir -p message Musique/Rap Musique/Classique Musique/Pop Musique/Youtube Musique/Jazz "Musique/Libre de droit" \
  playlist/autre playlist/classique playlist/jazz playlist/rap playlist/youtube "playlist/libre de droit" \
  Utilisateur/alice/driveattfile Utilisateur/alice/playlist Utilisateur/alice/pc Utilisateur/bob/driveattfile Utilisateur/bob/playlist Utilisateur/bob/pc
cd - > /dev/null
programme="$ici/../programmes/bin/Debug/net48/programme.exe"
[ -f "$programme" ] && cp "$programme" "$travail/arbre/app/lecteur média update.exe"

# Certificat du serveur de courrier, reconnu par la machine et par Mono (cert-sync).
if [ ! -f /usr/local/share/ca-certificates/lecteur-courrier.crt ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=mail48.lwspanel.com \
    -addext subjectAltName=DNS:mail48.lwspanel.com -keyout /tmp/lecteur-courrier.key -out /tmp/lecteur-courrier.crt 2> /dev/null
  $sudo cp /tmp/lecteur-courrier.key /usr/local/share/lecteur-courrier.key
  $sudo cp /tmp/lecteur-courrier.crt /usr/local/share/ca-certificates/lecteur-courrier.crt
  $sudo update-ca-certificates > /dev/null
  $sudo cert-sync --quiet /etc/ssl/certs/ca-certificates.crt
fi

$sudo nohup /usr/bin/python3 "$ici/serveurs.py" "$travail/arbre" "$travail/courrier" \
  /usr/local/share/ca-certificates/lecteur-courrier.crt /usr/local/share/lecteur-courrier.key "${PASSFTP:-lecteur}" \
  > "$travail/serveurs.log" 2>&1 &
echo $! > "$travail/serveurs.pid"
for i in $(seq 50); do grep -q "serveurs prêts" "$travail/serveurs.log" && exit 0; sleep 0.2; done
cat "$travail/serveurs.log"; exit 1
