#!/usr/bin/env python3
"""Stand-in for the GenTools6 update server, which can't be had here: it only serves the files
under stubs/update/ (gt6_update/jobstodo.txt, jobstodo_date.txt, GT6UpVersion.txt and the
message they name) on 127.0.0.1. The program keeps its own update URL and reaches this server as
its HTTP proxy (http_proxy=http://127.0.0.1:PORT), so a request arrives as
'GET http://<host>/gt6_update/<file>'; the host part is dropped and the path served.
Usage: python3 stubs/update_server.py [PORT]   (0 takes a free port; the port is printed)"""
import http.server
import os
import sys
import urllib.parse

ROOT = os.path.join(os.path.dirname(os.path.abspath(__file__)), "update")


class Handler(http.server.SimpleHTTPRequestHandler):
    def __init__(self, *args, **kwargs):
        super().__init__(*args, directory=ROOT, **kwargs)

    def translate_path(self, path):
        return super().translate_path(urllib.parse.urlsplit(path).path)


server = http.server.ThreadingHTTPServer(("127.0.0.1", int(sys.argv[1]) if len(sys.argv) > 1 else 8631), Handler)
print(server.server_address[1], flush=True)
server.serve_forever()
