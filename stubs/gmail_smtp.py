#!/usr/bin/python3
"""Stand-in for Gmail's SMTP server (smtp.gmail.com port 587), which can't be reached from here.

Listens on 127.0.0.1 port 587 with aiosmtpd, requires STARTTLS (a self-signed certificate for
localhost, made at the first start and trusted for Mono with cert-sync --user) and AUTH LOGIN or PLAIN for
the one account it is given, and writes each message it accepts into stubs/outbox as an .eml file.
Account: SMTP_USER and SMTP_PASSWORD, by default user@gmail.com and secret.
"""
import os, ssl, subprocess, time
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

USER = os.environ.get('SMTP_USER', 'user@gmail.com')
PASSWORD = os.environ.get('SMTP_PASSWORD', 'secret')
HERE = os.path.dirname(os.path.abspath(__file__))
OUTBOX = os.path.join(HERE, 'outbox')


def authenticate(server, session, envelope, mechanism, auth_data):
    ok = auth_data.login.decode() == USER and auth_data.password.decode() == PASSWORD
    return AuthResult(success=ok, handled=False, auth_data=auth_data)


class Outbox:
    async def handle_DATA(self, server, session, envelope):
        name = os.path.join(OUTBOX, '%d.eml' % time.time_ns())
        with open(name, 'wb') as f:
            f.write(b'X-Authenticated-User: ' + session.auth_data.login + b'\r\n')
            f.write(envelope.original_content)
        print('MAIL FROM:%s RCPT TO:%s -> %s' % (envelope.mail_from, ','.join(envelope.rcpt_tos), name), flush=True)
        return '250 2.0.0 OK'


def tls_context():
    cert, key = os.path.join(HERE, 'cert.pem'), os.path.join(HERE, 'key.pem')
    if not os.path.exists(cert):  # Mono keeps the first it trusts for a subject: each gets its own
        subprocess.run(['openssl', 'req', '-x509', '-newkey', 'rsa:2048', '-nodes', '-days', '3650',
                        '-subj', '/CN=localhost/O=%d' % time.time_ns(), '-addext', 'subjectAltName=DNS:localhost',
                        '-keyout', key, '-out', cert], check=True, capture_output=True)
    subprocess.run(['cert-sync', '--user', cert], check=True, capture_output=True)
    context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    context.set_ciphers('DEFAULT:@SECLEVEL=0')  # Mono's TLS client needs the older ciphers
    context.load_cert_chain(cert, key)
    return context


if __name__ == '__main__':
    os.makedirs(OUTBOX, exist_ok=True)
    controller = Controller(Outbox(), hostname='127.0.0.1', port=587, tls_context=tls_context(),
                            require_starttls=True, auth_required=True, authenticator=authenticate)
    controller.start()
    print('Listening on 127.0.0.1:587 for %s; outbox %s' % (USER, OUTBOX), flush=True)
    while True:
        time.sleep(3600)
