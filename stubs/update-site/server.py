#!/usr/bin/env python3
"""Stand-in for the game's update site, http://www.game-updates.example/, which can't be reached here.

Serves the real files in files/ beside this script (version.txt, gfx.rar) on 127.0.0.1. The updater
reaches it through the http_proxy setting (http_proxy=http://127.0.0.1:PORT/), so each request
carries the whole URL; only its path picks the file.
Usage: python3 server.py [PORT]   (default 8080)
"""
import functools, http.server, os, sys, urllib.parse


class Handler(http.server.SimpleHTTPRequestHandler):
    def translate_path(self, path):
        return super().translate_path(urllib.parse.urlsplit(path).path)


port = int(sys.argv[1]) if len(sys.argv) > 1 else 8080
files = os.path.join(os.path.dirname(os.path.abspath(__file__)), "files")
http.server.ThreadingHTTPServer(("127.0.0.1", port), functools.partial(Handler, directory=files)).serve_forever()
