#!/usr/bin/python3
# Stand-in mail server for DallaVan on this machine (not part of the program): SMTP on port 587
# with STARTTLS (certificate made by stubs/correo.sh), any login accepted. Each message received
# is written to the folder given (default /tmp/dallavan-correo) as a text file: From, To and
# Subject, then the decoded body (the HTML the program sent).
# Usage: /usr/bin/python3 correo.py CERT KEY [FOLDER]   (Debian's python3-aiosmtpd)
import email, email.policy, os, signal, ssl, sys, time
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

cert, key = sys.argv[1], sys.argv[2]
carpeta = sys.argv[3] if len(sys.argv) > 3 else "/tmp/dallavan-correo"
os.makedirs(carpeta, exist_ok=True)


class Guarda:
    async def handle_DATA(self, server, session, envelope):
        msg = email.message_from_bytes(envelope.content, policy=email.policy.default)
        cuerpo = "".join(p.get_content() for p in msg.walk() if not p.is_multipart())
        nombre = os.path.join(carpeta, "%d.txt" % time.time_ns())
        with open(nombre, "w", encoding="utf-8") as f:
            f.write("From: %s\nTo: %s\nSubject: %s\n\n%s" % (msg["From"], ", ".join(envelope.rcpt_tos), msg["Subject"], cuerpo))
        return "250 OK"


tls = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
tls.load_cert_chain(cert, key)
# Mono's SmtpClient asks for TLS 1.0 on STARTTLS, which OpenSSL 3 refuses by default.
tls.minimum_version = ssl.TLSVersion.TLSv1
tls.set_ciphers("DEFAULT:@SECLEVEL=0")
servidor = Controller(Guarda(), hostname="localhost", port=587, tls_context=tls, require_starttls=True,
                      authenticator=lambda *a: AuthResult(success=True), auth_required=False)
servidor.start()
signal.sigwait({signal.SIGINT, signal.SIGTERM})
servidor.stop()
