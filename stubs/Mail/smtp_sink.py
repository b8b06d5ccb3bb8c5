#!/usr/bin/env python3
# Stand-in for the support-ticket mail server (frmTicketErstellen.SendMail over SMTP): a local SMTP
# sink that accepts every message and stores it, as received, as a .eml file in a folder.
# Usage: smtp_sink.py [PORT=2525] [FOLDER=/tmp/mails]
import os
import socketserver
import sys
import time

PORT = int(sys.argv[1]) if len(sys.argv) > 1 else 2525
FOLDER = sys.argv[2] if len(sys.argv) > 2 else "/tmp/mails"


class Handler(socketserver.StreamRequestHandler):
    def reply(self, line):
        self.wfile.write((line + "\r\n").encode("ascii"))

    def handle(self):
        self.reply("220 127.0.0.1 SMTP sink (stand-in)")
        rcpts = []
        for raw in self.rfile:
            cmd = raw.decode("ascii", "replace").strip()
            verb = cmd[:4].upper()
            if verb in ("HELO", "EHLO", "NOOP", "MAIL"):
                rcpts = [] if verb == "MAIL" else rcpts
                self.reply("250 OK")
            elif verb == "RSET":
                rcpts = []
                self.reply("250 OK")
            elif verb == "RCPT":
                rcpts.append(cmd[8:].strip(" <>"))
                self.reply("250 OK")
            elif verb == "DATA" and rcpts:
                self.reply("354 End data with <CR><LF>.<CR><LF>")
                data = []
                for line in self.rfile:
                    if line in (b".\r\n", b".\n"):
                        break
                    data.append(line[1:] if line.startswith(b".") else line)
                name = os.path.join(FOLDER, "%d.eml" % time.time_ns())
                with open(name, "wb") as f:
                    f.writelines(data)
                print("stored", name, "for", ", ".join(rcpts), flush=True)
                self.reply("250 OK stored")
            elif verb == "QUIT":
                self.reply("221 Bye")
                return
            else:
                self.reply("503 Bad sequence of commands" if verb == "DATA" else "502 Command not implemented")


if __name__ == "__main__":
    os.makedirs(FOLDER, exist_ok=True)
    socketserver.ThreadingTCPServer.allow_reuse_address = True
    with socketserver.ThreadingTCPServer(("127.0.0.1", PORT), Handler) as server:
        print("SMTP sink on 127.0.0.1:%d, mails into %s" % (PORT, FOLDER), flush=True)
        server.serve_forever()
