#!/usr/bin/python3
# Remplaçants locaux des serveurs du lecteur, sur 127.0.0.1 seulement:
#  - le serveur FTP (pyftpdlib, paquet Debian python3-pyftpdlib) sur l'arbre donné, port 21;
#  - le même arbre en HTTP (http.server de Python), port 80: ipsite, fichiers d'état et de mise à jour;
#  - le serveur de courrier (aiosmtpd, paquet python3-aiosmtpd), port 587 avec STARTTLS: chaque courrier
#    reçu est rangé dans le dossier du courrier, un fichier .eml par courrier.
# Comme sur le serveur d'origine, la casse des chemins ne compte pas (Utilisateur/utilisateur, Dirve/dirve).
# Utilisation: serveurs.py ARBRE COURRIER CERTIFICAT CLE MOTDEPASSE
import os, sys, ssl, time, threading
from http.server import ThreadingHTTPServer, SimpleHTTPRequestHandler
from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.filesystems import AbstractedFS
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import ThreadedFTPServer
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

arbre, courrier, certificat, cle, motdepasse = sys.argv[1:6]
arbre = os.path.realpath(arbre)


def resoudre(chemin):
    """Le chemin réel dont chaque élément a la même orthographe, casse mise à part."""
    reel = arbre
    for element in [e for e in os.path.relpath(chemin, arbre).split(os.sep) if e not in ('', '.')]:
        suivant = os.path.join(reel, element)
        if not os.path.exists(suivant) and os.path.isdir(reel):
            for nom in os.listdir(reel):
                if nom.lower() == element.lower():
                    suivant = os.path.join(reel, nom)
                    break
        reel = suivant
    return reel


class SansCasse(AbstractedFS):
    def ftp2fs(self, ftppath):
        return resoudre(super().ftp2fs(ftppath))


class Http(SimpleHTTPRequestHandler):
    def __init__(self, *a, **k):
        super().__init__(*a, directory=arbre, **k)

    def translate_path(self, path):
        return resoudre(super().translate_path(path))


class Courrier:
    async def handle_DATA(self, server, session, envelope):
        nom = os.path.join(courrier, '%d-%d.eml' % (time.time() * 1000, len(os.listdir(courrier))))
        with open(nom, 'wb') as f:
            f.write(('X-De: %s\nX-Pour: %s\n' % (envelope.mail_from, ', '.join(envelope.rcpt_tos))).encode())
            f.write(envelope.original_content)
        return '250 OK'


def authentifier(server, session, envelope, mechanism, auth_data):
    return AuthResult(success=True)


utilisateurs = DummyAuthorizer()
for nom in ('ftpuser', 'compteftp', 'yoannsafe', 'ftpaccount', 'brirono'):
    utilisateurs.add_user(nom, motdepasse, arbre, perm='elradfmwMT')
utilisateurs.add_anonymous(arbre, perm='elradfmwMT')
FTPHandler.authorizer = utilisateurs
FTPHandler.abstracted_fs = SansCasse
FTPHandler.passive_ports = range(30000, 30100)
ftp = ThreadedFTPServer(('127.0.0.1', 21), FTPHandler)
threading.Thread(target=ftp.serve_forever, daemon=True).start()

http = ThreadingHTTPServer(('127.0.0.1', 80), Http)
threading.Thread(target=http.serve_forever, daemon=True).start()

tls = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
tls.load_cert_chain(certificat, cle)
tls.set_ciphers('DEFAULT:@SECLEVEL=0')  # Mono ne propose que d'anciennes signatures
tls.minimum_version = ssl.TLSVersion.TLSv1
smtp = Controller(Courrier(), hostname='127.0.0.1', port=587, tls_context=tls, require_starttls=True,
                  authenticator=authentifier, auth_require_tls=True)
smtp.start()
print('serveurs prêts', flush=True)
threading.Event().wait()
