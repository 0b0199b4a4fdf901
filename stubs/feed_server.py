#!/usr/bin/env python3
"""Stand-in feed server: serves on 127.0.0.1 the weather feeds that the program's config
resource names, from the sample feeds in stubs/feeds/.

Text feeds may hold clock placeholders, filled in Hong Kong time (UTC+8) when served:
  {{now|FMT}}, {{now-30m|FMT}}, {{now+2d|FMT}}   the time of serving; FMT is a strftime format
  {{seen|FMT}}, {{seen-20m|FMT}}                 the time this line was first served, so an
                                                 unchanged line (a warning, a tip) keeps its time
Besides plain files it answers:
  /nowcast/<lat>_<lon>.xml      feeds/nowcast/<lat>_<lon>.xml if there is one, else feeds/nowcast.txt
  /warndesc/<CODE>_<lang>.txt   the CODE line of feeds/warning_desc_<lang>.txt (404 when absent)
  *.png, *.jpg with no file     a blank placeholder picture (feeds/blank.png)
  /pages/<name>                 a small HTML page naming what was asked for
Edit a sample feed and the program shows the change on its next poll.
Usage: feed_server.py [port]   (default 8931)
"""
import datetime, http.server, os, re, sys, urllib.parse

FEEDS = os.path.join(os.path.dirname(os.path.abspath(__file__)), "feeds")
HKT = datetime.timezone(datetime.timedelta(hours=8))
PLACEHOLDER = re.compile(r"\{\{(now|seen)(?:([+-]\d+)([md]))?\|([^}]*)\}\}")
first_seen = {}


def fill(text):
    now = datetime.datetime.now(HKT)

    def line(text_line):
        seen = first_seen.setdefault(text_line, now)

        def one(m):
            t = now if m.group(1) == "now" else seen
            if m.group(2):
                n = int(m.group(2))
                t += datetime.timedelta(minutes=n) if m.group(3) == "m" else datetime.timedelta(days=n)
            return t.strftime(m.group(4))
        return PLACEHOLDER.sub(one, text_line)
    return "".join(line(l) for l in text.splitlines(True))


def read(*parts):
    path = os.path.join(FEEDS, *parts)
    if not os.path.isfile(path):
        return None
    with open(path, "rb") as f:
        return f.read()


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        path = urllib.parse.unquote(urllib.parse.urlsplit(self.path).path).lstrip("/")
        body, kind = read(path), "text/plain; charset=utf-8"
        m = re.fullmatch(r"nowcast/([-\d.]+_[-\d.]+)\.xml", path)
        if m:
            body = read("nowcast", m.group(1) + ".xml") or read("nowcast.txt")
        m = re.fullmatch(r"warndesc/(\w+)_(en|tc|sc)\.txt", path)
        if m:
            table = (read("warning_desc_%s.txt" % m.group(2)) or b"").decode("utf-8")
            lines = [l.split("#", 1)[1] for l in table.splitlines() if l.split("#", 1)[0] == m.group(1) and "#" in l]
            body = lines[0].replace("\\n", "\n").encode("utf-8") if lines else None
        if path.startswith("pages/"):
            body, kind = ("<html><body><h3>%s</h3></body></html>" % path[6:]).encode("utf-8"), "text/html; charset=utf-8"
        if path.endswith((".png", ".jpg")):
            body, kind = body or read("blank.png"), "image/png"
        if body is None:
            return self.send_error(404)
        if kind.startswith("text/") and not path.startswith("pages/"):
            body = fill(body.decode("utf-8")).encode("utf-8")
        self.send_response(200)
        self.send_header("Content-Type", kind)
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def log_message(self, fmt, *args):
        sys.stderr.write("feed: " + (fmt % args) + "\n")


if __name__ == "__main__":
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 8931
    http.server.ThreadingHTTPServer(("127.0.0.1", port), Handler).serve_forever()
