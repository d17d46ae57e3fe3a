#!/usr/bin/python3
"""Stand-in for the program's community site and its report mail server, for tests and local runs.

One server answers for pkmhost.example, files.example and chat.example, which share one file tree
(DATA/public_html):
  HTTP on port 80: register.php, post.php, private/pupload.php, chat/chatsend.php and
      chat/chatlist.php each append their `w` value to the list file the client later reads, stored
      as the client expects (backslashes doubled; a record ends with the literal \\n it sends).
  FTP on port 21: RETR, STOR and DELE for the users siteuser, ftpuser, uploaduser and chatuser,
      all with the program's one password (Form1.ftpass).
  SMTP on port 587 (smtp.gmail.com): STARTTLS with DATA/smtp.pem, any login, and each message
      kept as DATA/mail/<n>.eml.
Usage: site.py DATA PASSWORD
"""
import base64, os, sys, threading, urllib.parse
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import ThreadedFTPServer

DATA, PASSWORD = sys.argv[1], sys.argv[2]
SITE = os.path.join(DATA, "public_html")
ENDPOINTS = {  # path: (user, list file)
    "/register.php": ("siteuser", "users.txt"),
    "/post.php": ("ftpuser", "public.txt"),
    "/private/pupload.php": ("uploaduser", "private/privatepkm.txt"),
    "/chat/chatsend.php": ("chatuser", "chat/chat.txt"),
    "/chat/chatlist.php": ("chatuser", "chat/chatusers.txt"),
}
lock = threading.Lock()


class Site(BaseHTTPRequestHandler):
    def do_GET(self):
        path, _, query = self.path.partition("?")
        if path not in ENDPOINTS:
            return self.answer(404)
        user, listfile = ENDPOINTS[path]
        expected = "Basic " + base64.b64encode(f"{user}:{PASSWORD}".encode()).decode()
        if self.headers.get("Authorization") != expected:
            return self.answer(401)
        if query.startswith("w="):
            # Taken whole and without turning + into a space, as the client does not escape it.
            record = urllib.parse.unquote(query[2:]).replace("\\", "\\\\")
            with lock, open(os.path.join(SITE, listfile), "a", encoding="utf-8") as f:
                f.write(record)
        self.answer(200)

    def answer(self, code):
        self.send_response(code)
        if code == 401:
            self.send_header("WWW-Authenticate", 'Basic realm="site"')
        self.send_header("Content-Length", "0")
        self.end_headers()

    def log_message(self, *args):
        pass


def serve_mail():
    import asyncio, ssl
    from aiosmtpd.controller import Controller
    from aiosmtpd.smtp import AuthResult

    class Keep:
        async def handle_DATA(self, server, session, envelope):
            folder = os.path.join(DATA, "mail")
            with lock:
                name = os.path.join(folder, f"{len(os.listdir(folder)) + 1}.eml")
                with open(name, "wb") as f:
                    f.write(envelope.content)
            return "250 OK"

    tls = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
    tls.load_cert_chain(os.path.join(DATA, "smtp.pem"))
    tls.set_ciphers("DEFAULT:@SECLEVEL=0")
    tls.minimum_version = ssl.TLSVersion.TLSv1
    Controller(Keep(), hostname="127.0.0.1", port=587, tls_context=tls, require_starttls=True,
               auth_require_tls=True, authenticator=lambda *a: AuthResult(success=True)).start()


def main():
    for folder in ("uploads", "private", "chat"):
        os.makedirs(os.path.join(SITE, folder), exist_ok=True)
    os.makedirs(os.path.join(DATA, "mail"), exist_ok=True)
    for listfile in ("users.txt", "public.txt", "private/privatepkm.txt", "chat/chat.txt", "chat/chatusers.txt"):
        open(os.path.join(SITE, listfile), "a").close()
    users = DummyAuthorizer()
    for user in ("siteuser", "ftpuser", "uploaduser", "chatuser"):
        users.add_user(user, PASSWORD, DATA, perm="elradfmw")
    FTPHandler.authorizer = users
    FTPHandler.masquerade_address = "127.0.0.1"
    FTPHandler.passive_ports = range(30000, 30100)
    ftp = ThreadedFTPServer(("127.0.0.1", 21), FTPHandler)
    threading.Thread(target=ftp.serve_forever, daemon=True).start()
    if os.path.exists(os.path.join(DATA, "smtp.pem")):
        serve_mail()
    ThreadingHTTPServer(("127.0.0.1", 80), Site).serve_forever()


main()
