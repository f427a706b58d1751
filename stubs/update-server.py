#!/usr/bin/env python3
"""Stand-in for the vendor's update server (frmAbout's update check).

Answers every GET, whatever its address, with the version file that the tester writes (first
line ver=x.y.z, second downloadlink=..., then release notes), or 404 while there is none. It
listens on 127.0.0.1 only; the program reaches it as its HTTP proxy (http_proxy). Each request
is recorded on standard error.

    python3 stubs/update-server.py PORT VERSION-FILE
"""
import http.server
import sys

port, version_file = int(sys.argv[1]), sys.argv[2]


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        try:
            with open(version_file, "rb") as f:
                body = f.read()
        except OSError:
            self.send_error(404)
            return
        self.send_response(200)
        self.send_header("Content-Type", "text/plain; charset=utf-8")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)


http.server.HTTPServer(("127.0.0.1", port), Handler).serve_forever()
