#!/usr/bin/python3
"""FTP stand-in for the stake's FTP server, which can't be had here: Debian's pyftpdlib serves a
folder (with its Estaca folder) on 127.0.0.1, to the user and password that BeltaTo passes.

    /usr/bin/python3 stubs/ftpserver.py FOLDER [PORT]
"""
import os
import sys

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

root = sys.argv[1]
port = int(sys.argv[2]) if len(sys.argv) > 2 else 2121
os.makedirs(os.path.join(root, "Estaca"), exist_ok=True)
users = DummyAuthorizer()
users.add_user("telritro.com.br", "<FTP_PASSWORD>", root, perm="elradfmw")
FTPHandler.authorizer = users
FTPHandler.passive_ports = range(30000, 30100)
FTPServer(("127.0.0.1", port), FTPHandler).serve_forever()
