"""Stand-in for the vendor's update server (www.vendor.example), which cannot be had here.

It serves /res/version.html, naming the newest version given on the command line, on this machine only:
    python3 update_server.py PORT VERSION
The program reaches it through its UpdateAddress setting (http://127.0.0.1:PORT/res/version.html).
"""
import http.server
import sys

port, version = int(sys.argv[1]), sys.argv[2]


class VersionPage(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        if self.path != "/res/version.html":
            self.send_error(404)
            return
        body = ("<html><body>Newest version: %s</body></html>" % version).encode("utf-8")
        self.send_response(200)
        self.send_header("Content-Type", "text/html; charset=utf-8")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)


http.server.HTTPServer(("127.0.0.1", port), VersionPage).serve_forever()
