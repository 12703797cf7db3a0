#!/usr/bin/env python3
"""STAND-IN for a CDDB (freedb) server, which can't be had here.

Answers the CDDB protocol over HTTP at /~cddb/cddb.cgi on a loopback port: the "cddb query" and
"cddb read" commands, given as the cmd parameter with the hello and proto parameters. Its records
are the xmcd files in a folder laid out as freedb's database is (db/<category>/<discid>); the
ones it ships are in db/ beside this file. A query is matched by disc id and track offsets:
one exact match gives 200, several give 210, records with the same number of tracks whose
offsets and length differ by at most two seconds give 211, and none gives 202.

    python3 stubs/CddbServer/cddb_server.py --port 8880 [--db FOLDER]
"""
import argparse
import os
import re
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import parse_qs, urlsplit

CGI_PATH = "/~cddb/cddb.cgi"
FUZZ_FRAMES = 150  # two seconds


def read_entry(path):
    """Returns (discids, offsets, length, text) of an xmcd file."""
    with open(path, encoding="utf-8") as f:
        text = f.read()
    offsets, length, discids, in_offsets = [], 0, [], False
    for line in text.splitlines():
        if line.startswith("#"):
            body = line[1:].strip()
            if body.lower().startswith("track frame offsets"):
                in_offsets = True
            elif in_offsets and body.isdigit():
                offsets.append(int(body))
            else:
                in_offsets = False
                m = re.match(r"disc length:\s*(\d+)", body, re.I)
                if m:
                    length = int(m.group(1))
        elif line.upper().startswith("DISCID="):
            discids += [d.strip().lower() for d in line[7:].split(",") if d.strip()]
    return discids, offsets, length, text


def disc_title(text):
    return "".join(l[7:] for l in text.splitlines() if l.upper().startswith("DTITLE="))


class CddbHandler(BaseHTTPRequestHandler):
    db = None

    def do_GET(self):
        url = urlsplit(self.path)
        if url.path != CGI_PATH:
            self.send_error(404)
            return
        self.answer(parse_qs(url.query))

    def answer(self, params):
        proto = params.get("proto", ["1"])[0]
        proto = int(proto) if proto.isdigit() else 0
        hello = params.get("hello", [""])[0].split()
        cmd = params.get("cmd", [""])[0].split()
        if not 1 <= proto <= 6:
            lines = ["501 Illegal protocol level."]
        elif len(hello) != 4:
            lines = ["409 No handshake"]
        elif [w.lower() for w in cmd[:2]] == ["cddb", "query"]:
            lines = self.query(cmd[2:], proto)
        elif [w.lower() for w in cmd[:2]] == ["cddb", "read"]:
            lines = self.read(cmd[2:])
        else:
            lines = ["500 Unrecognized command."]
        data = ("\r\n".join(lines) + "\r\n").encode("utf-8" if proto >= 6 else "latin-1", "replace")
        self.send_response(200)
        self.send_header("Content-Type", "text/plain; charset=" + ("UTF-8" if proto >= 6 else "ISO-8859-1"))
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)

    def entries(self):
        for category in sorted(os.listdir(self.db)):
            folder = os.path.join(self.db, category)
            if os.path.isdir(folder):
                for name in sorted(os.listdir(folder)):
                    yield category, name, os.path.join(folder, name)

    def query(self, args, proto):
        try:
            discid, count = args[0].lower(), int(args[1])
            offsets, length = [int(a) for a in args[2:2 + count]], int(args[2 + count])
        except (IndexError, ValueError):
            return ["500 Command syntax error."]
        if len(offsets) != count:
            return ["500 Command syntax error."]
        exact, inexact = [], []
        for category, name, path in self.entries():
            ids, entry_offsets, entry_length, text = read_entry(path)
            match = "%s %s %s" % (category, name, disc_title(text))
            if discid in ids and entry_offsets == offsets and entry_length == length:
                exact.append(match)
            elif len(entry_offsets) == count and abs(entry_length - length) <= FUZZ_FRAMES // 75 and all(
                    abs(a - b) <= FUZZ_FRAMES for a, b in zip(entry_offsets, offsets)):
                inexact.append(match)
        if len(exact) == 1:
            return ["200 " + exact[0]]
        if exact and proto >= 4:
            return ["210 Found exact matches, list follows (until terminating `.')"] + exact + ["."]
        if exact or inexact:
            return ["211 Found inexact matches, list follows (until terminating `.')"] + exact + inexact + ["."]
        return ["202 No match found"]

    def read(self, args):
        if len(args) != 2:
            return ["500 Command syntax error."]
        category, discid = args[0].lower(), args[1].lower()
        path = os.path.join(self.db, category, discid)
        if "/" in category + discid or ".." in category or not os.path.isfile(path):
            return ["401 %s %s No such CD entry in database." % (category, discid)]
        lines = read_entry(path)[3].splitlines()
        return ["210 %s %s CD database entry follows (until terminating `.')" % (category, discid)] + lines + ["."]


def main():
    parser = argparse.ArgumentParser(description="CDDB server stand-in")
    parser.add_argument("--port", type=int, default=8880)
    parser.add_argument("--db", default=os.path.join(os.path.dirname(os.path.abspath(__file__)), "db"))
    options = parser.parse_args()
    CddbHandler.db = options.db
    server = ThreadingHTTPServer(("127.0.0.1", options.port), CddbHandler)
    print("CDDB server stand-in on http://127.0.0.1:%d%s (records: %s)" % (options.port, CGI_PATH, options.db), flush=True)
    server.serve_forever()


if __name__ == "__main__":
    main()
