#!/usr/bin/env python3
"""Stand-in for the vendor's web server. Answers a proxy-form GET (GET http://host/path) with the
file kept under stubs/web/<host>/<path>, and 404 for anything else; it forwards nothing anywhere.
Usage: webserver.py PORT (listens on 127.0.0.1)."""
import http.server
import os
import sys
import urllib.parse

ROOT = os.path.join(os.path.dirname(os.path.abspath(__file__)), "web")


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        url = urllib.parse.urlsplit(self.path)
        site = os.path.join(ROOT, url.hostname or "")
        path = os.path.normpath(os.path.join(site, url.path.lstrip("/")))
        if url.scheme != "http" or not url.hostname or not path.startswith(site + os.sep) or not os.path.isfile(path):
            self.send_error(404)
            return
        with open(path, "rb") as page:
            body = page.read()
        self.send_response(200)
        self.send_header("Content-Type", "text/html")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)


http.server.ThreadingHTTPServer(("127.0.0.1", int(sys.argv[1])), Handler).serve_forever()
