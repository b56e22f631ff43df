#!/usr/bin/env python3
# Stand-in for the mail servers the program sends through (EmailManager's pay stubs, "Reportar
# Problema", and the recovery portal's codes; settings SmtpHost, SmtpPort, SmtpSsl): a small SMTP
# server on 127.0.0.1 that delivers nothing onward and keeps every message it receives in
# data/mail/ as <time>_<n>.eml (the message as sent) with <time>_<n>.json (sender, recipients).
# It speaks HELO/EHLO, MAIL, RCPT, DATA, RSET, NOOP, QUIT; no STARTTLS, no AUTH.
import itertools
import json
import os
import socketserver
import sys
import time

from common import data_dir

COUNTER = itertools.count(1)
MAX_SIZE = 50 * 1024 * 1024


def store(sender, recipients, data):
    base = "%s_%04d" % (time.strftime("%Y%m%d_%H%M%S"), next(COUNTER))
    folder = data_dir("mail")
    with open(os.path.join(folder, base + ".eml"), "wb") as f:
        f.write(data)
    with open(os.path.join(folder, base + ".json"), "w", encoding="utf-8") as f:
        json.dump({"from": sender, "to": recipients, "size": len(data)}, f, ensure_ascii=False)
    return base


class SmtpHandler(socketserver.StreamRequestHandler):
    timeout = 120

    def reply(self, line):
        self.wfile.write((line + "\r\n").encode("ascii"))
        self.wfile.flush()

    def handle(self):
        self.reply("220 localhost SMTP stand-in ready")
        sender, recipients = None, []
        while True:
            raw = self.rfile.readline(4096)
            if not raw:
                return
            line = raw.decode("utf-8", "replace").rstrip("\r\n")
            verb, _, arg = line.partition(" ")
            verb = verb.upper()
            if verb == "EHLO":
                self.reply("250-localhost")
                self.reply("250-8BITMIME")
                self.reply("250-SIZE %d" % MAX_SIZE)
                self.reply("250 SMTPUTF8")
            elif verb == "HELO":
                self.reply("250 localhost")
            elif verb == "MAIL" and arg.upper().startswith("FROM:"):
                sender, recipients = _address(arg[5:]), []
                self.reply("250 OK")
            elif verb == "RCPT" and arg.upper().startswith("TO:"):
                if sender is None:
                    self.reply("503 MAIL first")
                else:
                    recipients.append(_address(arg[3:]))
                    self.reply("250 OK")
            elif verb == "DATA":
                if not recipients:
                    self.reply("503 RCPT first")
                    continue
                self.reply("354 End data with <CR><LF>.<CR><LF>")
                lines = []
                while True:
                    raw = self.rfile.readline()
                    if not raw:
                        return
                    if raw.rstrip(b"\r\n") == b".":
                        break
                    lines.append(raw[1:] if raw.startswith(b"..") else raw)
                name = store(sender, recipients, b"".join(lines))
                self.reply("250 OK queued as " + name)
                sender, recipients = None, []
            elif verb == "RSET":
                sender, recipients = None, []
                self.reply("250 OK")
            elif verb == "NOOP":
                self.reply("250 OK")
            elif verb == "QUIT":
                self.reply("221 Bye")
                return
            else:
                self.reply("502 Command not implemented")


def _address(text):
    text = text.strip()
    if text.startswith("<"):
        text = text[1:text.find(">")] if ">" in text else text[1:]
    return text.split(" ")[0]


class Server(socketserver.ThreadingTCPServer):
    allow_reuse_address = True
    daemon_threads = True


if __name__ == "__main__":
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 8725
    with Server(("127.0.0.1", port), SmtpHandler) as srv:
        print("listening on 127.0.0.1:%d, mail kept in %s" % (port, data_dir("mail")), flush=True)
        srv.serve_forever()
