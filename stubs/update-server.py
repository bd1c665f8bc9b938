#!/usr/bin/env python3
"""Stand-in for the update server (updates.example): serves the files of a folder by their URL
path on 127.0.0.1, reached through http_proxy, so the URLs in the code stay as they are.
A proxied request "GET http://updates.example/monitor/version.log" gives FOLDER/monitor/version.log.
Usage: update-server.py FOLDER PORT"""
import http.server, os, sys, urllib.parse

FOLDER = os.path.abspath(sys.argv[1])


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        path = urllib.parse.urlsplit(self.path).path
        file = os.path.normpath(os.path.join(FOLDER, path.lstrip('/')))
        if not file.startswith(FOLDER + os.sep) or not os.path.isfile(file):
            self.send_error(404)
            return
        with open(file, 'rb') as f:
            body = f.read()
        self.send_response(200)
        self.send_header('Content-Type', 'text/plain')
        self.send_header('Content-Length', str(len(body)))
        self.end_headers()
        self.wfile.write(body)


http.server.ThreadingHTTPServer(('127.0.0.1', int(sys.argv[2])), Handler).serve_forever()
