#!/usr/bin/python3
"""Stand-in for the mail server that DORSARA's SendGmail talks to, for the tests and the example.
Listens on 127.0.0.1:587 with STARTTLS (certificate from the folder given as argument) and a
login that accepts any name and password, and prints each message it receives.
Start it with stubs/start-smtp.sh, which makes the certificate and has Mono trust it."""
import ssl, sys, threading
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult


class Printer:
    async def handle_DATA(self, server, session, envelope):
        print(f"--- message from {envelope.mail_from} to {', '.join(envelope.rcpt_tos)}")
        print(envelope.content.decode("utf-8", "replace"), flush=True)
        return "250 Message accepted"


tls = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
tls.minimum_version = ssl.TLSVersion.TLSv1  # Mono's SmtpClient offers an older handshake
tls.set_ciphers("DEFAULT:@SECLEVEL=0")
tls.load_cert_chain(f"{sys.argv[1]}/cert.pem", f"{sys.argv[1]}/key.pem")
Controller(Printer(), hostname="127.0.0.1", port=587, tls_context=tls, require_starttls=True,
           auth_required=True, auth_require_tls=True,
           authenticator=lambda *args: AuthResult(success=True)).start()
print("SMTP stand-in listening on 127.0.0.1:587", flush=True)
threading.Event().wait()
