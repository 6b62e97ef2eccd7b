#!/usr/bin/python3
"""Stand-in for the SMTP server SendMailGmail sends through (Gmail's smtp.gmail.com:587).

A local SMTP server (Debian's python3-aiosmtpd) on 127.0.0.1, without TLS, that takes any
login and writes each message it receives as a .eml file into the folder given.
Use: /usr/bin/python3 servidor.py FOLDER [PORT, default 2525] [IDLE SECONDS: exit after that long
without a connection; default never]
"""
import itertools, os, sys, time
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import SMTP, AuthResult

carpeta = sys.argv[1]
puerto = int(sys.argv[2]) if len(sys.argv) > 2 else 2525
inactivo = float(sys.argv[3]) if len(sys.argv) > 3 else None
ultima = time.monotonic()
numero = itertools.count()
os.makedirs(carpeta, exist_ok=True)


class Guardar:
    async def handle_DATA(self, server, session, envelope):
        nombre = os.path.join(carpeta, "%d-%d" % (time.time_ns(), next(numero)))
        with open(nombre + ".tmp", "wb") as f:
            f.write(envelope.original_content)
        os.replace(nombre + ".tmp", nombre + ".eml")  # a reader never sees half a message
        return "250 OK"


class Servidor(SMTP):
    def connection_made(self, transport):
        global ultima
        ultima = time.monotonic()
        super().connection_made(transport)


class Control(Controller):
    def factory(self):
        return Servidor(self.handler, **self.SMTP_kwargs)


# AUTH is offered without TLS, as SendMailGmail logs in; any user and password are accepted.
control = Control(Guardar(), hostname="127.0.0.1", port=puerto, auth_require_tls=False,
                  authenticator=lambda *a: AuthResult(success=True))
control.start()
print("SMTP en 127.0.0.1:%d -> %s" % (puerto, carpeta), flush=True)
try:
    while inactivo is None or time.monotonic() - ultima < inactivo:
        time.sleep(1)
finally:
    control.stop()
