# The mail hosts (webmail.mailhost.example, webmail.backupdesk.example) over SMTP: Debian python3's aiosmtpd
# on 127.0.0.1, offering STARTTLS with a certificate and key that openssl made here (see README.md) and taking
# no AUTH and no message before it. It takes the account's user name and password (it holds no accounts) and
# prints the user name and each message.
# Mono's SmtpClient speaks TLS 1.0 only, which Debian's OpenSSL refuses unless its security level is 0.
# python3 MailHost.py CERT KEY [port]   (port 25 by default)
import ssl, sys, threading
from aiosmtpd.controller import Controller
from aiosmtpd.handlers import Debugging
from aiosmtpd.smtp import AuthResult

cert, key = sys.argv[1:3]
context = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
context.load_cert_chain(cert, key)
context.set_ciphers("DEFAULT:@SECLEVEL=0")


def authenticator(server, session, envelope, mechanism, auth_data):
    print("AUTH", auth_data.login.decode(), "over TLS" if session.ssl else "in the clear")
    return AuthResult(success=True)


Controller(Debugging(), hostname="127.0.0.1", port=int(sys.argv[3]) if len(sys.argv) > 3 else 25, tls_context=context,
           require_starttls=True, authenticator=authenticator).start()
threading.Event().wait()
