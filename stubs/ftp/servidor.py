#!/usr/bin/python3
"""Stand-in for the vendor's FTP server, from which milaDex downloads its empty database
(data/miladex.mdb) on first start. Serves a folder read-only to the user and password the
program passes, on 127.0.0.1.

Usage: /usr/bin/python3 servidor.py <root folder> [port, default 2121]
"""
import sys

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

raiz = sys.argv[1]
puerto = int(sys.argv[2]) if len(sys.argv) > 2 else 2121
autorizador = DummyAuthorizer()
autorizador.add_user("FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER", raiz, perm="elr")
FTPHandler.authorizer = autorizador
FTPServer(("127.0.0.1", puerto), FTPHandler).serve_forever()
