#!/usr/bin/env python3
"""Stand-in for the publisher's web sites (www.meteo-editeur.example, www.meteo-updates.example).

A small HTTP server meant to be used as http_proxy: it serves stubs/site/<host>/<path> and
answers 404 for anything else. It listens on 127.0.0.1, port SITE_PORT (default 8765).
"""
import os
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import unquote, urlsplit

ROOT = os.path.join(os.path.dirname(os.path.abspath(__file__)), "site")


class Handler(BaseHTTPRequestHandler):
    def do_GET(self):
        url = urlsplit(self.path)
        host = (url.hostname or self.headers.get("Host", "").split(":")[0]).lower()
        path = os.path.normpath(os.path.join(ROOT, host, unquote(url.path).lstrip("/")))
        if not path.startswith(ROOT + os.sep) or not os.path.isfile(path):
            self.send_error(404)
            return
        with open(path, "rb") as f:
            body = f.read()
        self.send_response(200)
        self.send_header("Content-Type", "text/html; charset=utf-8")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)


if __name__ == "__main__":
    ThreadingHTTPServer(("127.0.0.1", int(os.environ.get("SITE_PORT", "8765"))), Handler).serve_forever()
