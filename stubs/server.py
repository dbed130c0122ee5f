#!/usr/bin/python3
# Stand-in for the web hosts the program names: keno.de / www.keno.de (draw page and the
# zq_service day page, http), www.lotto-bayern.de (database archive, https) and updates.example
# (version check and setup file, http). Every answer is computed from draws.txt and versions.txt
# beside this file and from the request. run.sh starts it in its network namespace.
# Usage: server.py CERT.pem KEY.pem READYFILE
import datetime, io, os, ssl, sys, threading, zipfile
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import urlsplit, parse_qs

HERE = os.path.dirname(os.path.abspath(__file__))
WEEKDAYS = ["Montag", "Dienstag", "Mittwoch", "Donnerstag", "Freitag", "Samstag", "Sonntag"]


def lines(name):
    with open(os.path.join(HERE, name), encoding="utf-8") as f:
        return [l.rstrip("\r\n") for l in f if l.strip() and not l.startswith("#")]


def draws():
    """(date, [20 numbers], plus5 text), oldest first."""
    result = []
    for line in lines("draws.txt"):
        f = line.split("\t")
        result.append((datetime.date(int(f[2]), int(f[1]), int(f[0])), f[3:23], f[23]))
    return result


def pad_to(page, pos):
    # Blank padding up to the offset the program's parser reads from ("/h5" + offset).
    assert len(page) <= pos, "page layout overflows"
    return page + " " * (pos - len(page))


def header(day):
    page = ('<!DOCTYPE html>\n<html><head><meta charset="utf-8"><title>KENO Gewinnzahlen</title></head>\n'
            '<body>\n<div class="zq">\n<h5>Ziehung vom %s, %s</h5>\n'
            % (WEEKDAYS[day.weekday()], day.strftime("%d.%m.%Y")))
    return page, page.index("/h5")


def draw_page(draw):
    # Read_From_WebPage: date before "/h5", numbers from "/h5"+60 split on blanks, Plus 5 digits
    # from "/h5"+360 split on "<".
    day, numbers, plus5 = draw
    page, p = header(day)
    page += '<dl class="gewinnzahlen">\n<dt>Gewinnzahlen</dt>\n'
    page = pad_to(page, p + 60) + "<dd>" + " ".join(numbers) + "</dd> \n<dt>Plus 5</dt>\n"
    page = pad_to(page, p + 360) + "".join("<dd>%s</dd>" % c for c in plus5)
    return page + "\n</dl>\n</div>\n</body></html>\n"


def day_page(day):
    # FrmUpdateNumbers.UpdateNumbers: numbers one a line from "/h5"+54, Plus 5 digits from
    # "/h5"+510 split on "<"; "Keine Ziehung" for a day without a draw.
    found = [d for d in draws() if d[0] == day]
    if not found:
        return ('<!DOCTYPE html>\n<html><body>\n<div class="zq">\n<p>Keine Ziehung am %s</p>\n</div>\n</body></html>\n'
                % day.strftime("%d.%m.%Y"))
    _, numbers, plus5 = found[0]
    page, p = header(day)
    page += '<dl class="gewinnzahlen">\n'
    page = pad_to(page, p + 54) + "".join("<dd>%s</dd>\n" % n for n in numbers) + "<dt>Plus 5</dt>\n"
    page = pad_to(page, p + 510) + "".join("<dd>%s</dd>\n" % c for c in plus5)
    return page + "</dl>\n</div>\n</body></html>\n"


def archive():
    # Data/data_keno.txt and Data/data_plus5.txt in the program's own format, oldest first.
    keno, plus = [], []
    for day, numbers, plus5 in draws():
        head = "%d\t%d\t%d\t" % (day.day, day.month, day.year)
        keno.append(head + "\t".join(numbers) + "\r\n")
        plus.append(head + plus5 + "\r\n")
    buf = io.BytesIO()
    with zipfile.ZipFile(buf, "w", zipfile.ZIP_DEFLATED) as z:
        z.writestr("Data/data_keno.txt", "".join(keno))
        z.writestr("Data/data_plus5.txt", "".join(plus))
    return buf.getvalue()


def newest_version():
    return max(lines("versions.txt"), key=lambda v: [int(x) for x in v.split(".")])


class Handler(BaseHTTPRequestHandler):
    def answer(self, body, ctype="text/html; charset=utf-8", status=200):
        if isinstance(body, str):
            body = body.encode("utf-8")
        self.send_response(status)
        self.send_header("Content-Type", ctype)
        if not ctype.startswith("text/html"):
            # Pages end with the connection (HTTP/1.0), since the program never closes their
            # responses, and Mono frees a connection it has read to its end only then.
            self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        if self.command != "HEAD":
            self.wfile.write(body)

    def do_GET(self):
        url = urlsplit(self.path)
        query = parse_qs(url.query)
        if url.path == "/" and not self.is_https():
            return self.answer(draw_page(draws()[-1]))
        if url.path == "/typo3conf/ext/jwt_zq/pi1/zq_service.php" and query.get("id") == ["result_keno"]:
            return self.answer(day_page(datetime.date.fromisoformat(query["date_begin"][0])))
        if url.path == "/pfe/static/gamebroker_2/de/download_files/archiv_keno.zip" and self.is_https():
            return self.answer(archive(), "application/zip")
        if url.path == "/CMW/KC4Status/get_update.php":
            return self.answer(newest_version(), "text/plain")
        if url.path == "/CMW/KC4Status/setup.exe":
            # The setup of the newest version: the stand-in that Setup/Setup.csproj builds.
            with open(os.path.join(HERE, "Setup", "bin", "Debug", "net48", "setup.exe"), "rb") as f:
                return self.answer(f.read(), "application/octet-stream")
        self.answer("Nicht gefunden: %s\n" % url.path, "text/plain", 404)

    def do_POST(self):
        self.rfile.read(int(self.headers.get("Content-Length") or 0))
        self.do_GET()

    do_HEAD = do_GET

    def is_https(self):
        return isinstance(self.connection, ssl.SSLSocket)

    def log_message(self, *args):
        pass


def main():
    cert, key, ready = sys.argv[1:4]
    http = ThreadingHTTPServer(("127.0.0.1", 80), Handler)
    https = ThreadingHTTPServer(("127.0.0.1", 443), Handler)
    context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    context.load_cert_chain(cert, key)
    https.socket = context.wrap_socket(https.socket, server_side=True)
    threading.Thread(target=https.serve_forever, daemon=True).start()
    open(ready, "w").close()
    http.serve_forever()


if __name__ == "__main__":
    main()
