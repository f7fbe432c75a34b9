# Stand-in for the suite's mail host (smtp.gmail.com:587): a real SMTP server (aiosmtpd) on
# 127.0.0.1 that speaks STARTTLS, takes any login once TLS is up, and keeps each message it
# receives as a file in the folder given. Run by stubs/mail.sh.
import asyncio, ssl, sys, time
from pathlib import Path
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

cert, key, folder = sys.argv[1], sys.argv[2], Path(sys.argv[3])
folder.mkdir(parents=True, exist_ok=True)


class Keep:
    async def handle_DATA(self, server, session, envelope):
        (folder / f"{time.time_ns()}.eml").write_bytes(envelope.original_content)
        return "250 Message accepted"


context = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
context.load_cert_chain(cert, key)
# Mono's TLS offers only signature algorithms (SHA-1) that OpenSSL's default level refuses.
context.set_ciphers("DEFAULT:@SECLEVEL=0")
controller = Controller(Keep(), hostname="127.0.0.1", port=587, tls_context=context, require_starttls=True,
                        authenticator=lambda *args: AuthResult(success=True), auth_require_tls=True)
controller.start()
print("smtp listening on 127.0.0.1:587", flush=True)
asyncio.new_event_loop().run_forever()
