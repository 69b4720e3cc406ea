# Stand-in for the mail server smtpout.secureserver.net:3535 that QuateVik sends its reminder
# e-mails to (Form_REGISTRO): STARTTLS required, AUTH taken for any user and password, every
# message stored as one .eml file in the folder given first on the command line.
# Started by stubs/hosts/setup.sh: smtp.py FOLDER CERT KEY
import asyncio, os, ssl, sys, time
from aiosmtpd.smtp import SMTP, AuthResult

folder, cert, key = sys.argv[1:4]
tls = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
tls.load_cert_chain(cert, key)
tls.minimum_version = ssl.TLSVersion.TLSv1  # Mono's SmtpClient speaks TLS 1.0 only
tls.set_ciphers('DEFAULT:@SECLEVEL=0')


class Store:
    async def handle_DATA(self, server, session, envelope):
        name = os.path.join(folder, '%d.eml' % time.time_ns())
        with open(name + '.part', 'wb') as f:
            f.write(('X-Mail-From: %s\r\nX-Rcpt-To: %s\r\n' % (envelope.mail_from, ', '.join(envelope.rcpt_tos))).encode())
            f.write(envelope.original_content)
        os.replace(name + '.part', name)
        return '250 OK'


def any_login(server, session, envelope, mechanism, auth_data):
    return AuthResult(success=True)


async def main():
    server = await asyncio.get_running_loop().create_server(
        lambda: SMTP(Store(), hostname='smtpout.secureserver.net', tls_context=tls,
                     require_starttls=True, authenticator=any_login), port=3535)
    await server.serve_forever()

asyncio.run(main())
