#!/usr/bin/env python3
# Stand-in for the update server (https://www.updates.example, used by hoaiwreq) and the
# licence server (https://www.licensing.example/api, used by hoairepl), which can't be had here.
# One HTTPS server on 127.0.0.1:443 for both names: the update host serves the files of a folder
# under /versionen/hoai_honorarrechner50/ (version.txt, message.txt and the update files); the
# licence host refuses every request.
import http.server, os, ssl, sys

ORDNER = sys.argv[1]
PFAD = "/versionen/hoai_honorarrechner50/"


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        host = (self.headers.get("Host") or "").split(":")[0]
        if host == "www.licensing.example":
            return self.antwort(403, b"Lizenz abgelehnt")
        pfad = self.path.split("?")[0]
        if pfad == "/":
            return self.antwort(200, b"Update-Server")
        datei = os.path.join(ORDNER, os.path.basename(pfad))
        if pfad.startswith(PFAD) and os.path.isfile(datei):
            with open(datei, "rb") as f:
                return self.antwort(200, f.read())
        self.antwort(404, b"nicht gefunden")

    def antwort(self, status, inhalt):
        self.send_response(status)
        self.send_header("Content-Length", str(len(inhalt)))
        self.send_header("Content-Type", "application/octet-stream")
        self.end_headers()
        self.wfile.write(inhalt)


kontext = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
kontext.load_cert_chain(sys.argv[2], sys.argv[3])
server = http.server.ThreadingHTTPServer(("127.0.0.1", 443), Handler)
server.socket = kontext.wrap_socket(server.socket, server_side=True)
server.serve_forever()
