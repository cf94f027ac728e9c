#!/usr/bin/env python3
"""Stand-in for the update hosts that the updater (AutoUpdate's Starter and Form_MultiUpdate) and
FreeScheduler's update checks (frmMain.DbUpgrades2013To2015 MnuUpdate, frmMain.LoadAndStartup
suB버전확인) name in their constants. Those hosts can't be reached here, so this small HTTP
server answers for all of them on this machine: the programs are pointed at it as their HTTP proxy (http_proxy=http://127.0.0.1:PORT,
which Mono's WebClient and XmlDocument honour); the code's URLs stay as they are.

Every request is answered from one folder by the last part of its path, whatever the host:
  fsver.txt, fsjuso.txt,         the version, notice and donation texts FreeScheduler reads
  fshuwon.txt
  UpdateList.xml                 the update list Starter reads; when the folder has none, it is made
                                 from the folder's other files (RunApplication from --run; one File
                                 with Name, Path, Type, Length, LastWriteTime per file, the time in
                                 the form Starter compares it with: yyyyMMddHHmmdd)
  any other name                 that file of the folder (the files the list names)
A listed file goes out under its name with the last letter of its extension made "_" (notes.txt as
notes.tx_), its real extension in Type: Form_MultiUpdate downloads Name beside the old file, then
deletes the old one (Name up to the dot, and Type) and renames the download to it, as MyUpdate
does with AutoUpdate.ex_.
Usage: python3 updateserver.py [--port 8080] [--root DIR] [--run FreeScheduler.exe]
"""
import argparse, html, os, time, urllib.parse
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer

LIST = 'UpdateList.xml'
TEXTS = ('fsver.txt', 'fsjuso.txt', 'fshuwon.txt', LIST)


def published(name):
    """notes.txt -> notes.tx_: the name a listed file is downloaded under."""
    return name[:-1] + '_'


def listed(root):
    """The folder's files that a made update list names."""
    return [n for n in sorted(os.listdir(root)) if n not in TEXTS and not n.startswith('.')
            and os.path.isfile(os.path.join(root, n)) and '.' in n and not n.endswith('_')]


def update_list(root, run):
    """The update list in the format Starter reads, made from the folder's files."""
    rows = ['<?xml version="1.0" encoding="utf-8"?>', '<AutoUpdate>',
            '  <RunApplication>%s</RunApplication>' % html.escape(run)]
    for name in listed(root):
        st = os.stat(os.path.join(root, name))
        rows += ['  <File>',
                 '    <Name>%s</Name>' % html.escape(published(name)),
                 '    <Path></Path>',
                 '    <Type>%s</Type>' % html.escape(name.rsplit('.', 1)[1].upper()),
                 '    <Length>%d</Length>' % st.st_size,
                 '    <LastWriteTime>%s</LastWriteTime>' % time.strftime('%Y%m%d%H%M%d', time.localtime(st.st_mtime)),
                 '  </File>']
    rows.append('</AutoUpdate>')
    return ('\r\n'.join(rows) + '\r\n').encode('utf-8')


class Handler(BaseHTTPRequestHandler):
    protocol_version = 'HTTP/1.1'

    def do_GET(self, head=False):
        # A proxied request carries the whole URL (http://host/path); a direct one only the path.
        name = urllib.parse.unquote(urllib.parse.urlsplit(self.path).path.rstrip('/').rsplit('/', 1)[-1])
        full = os.path.join(self.server.root, os.path.basename(name))
        if not os.path.isfile(full):
            full = os.path.join(self.server.root, os.path.basename({published(n): n for n in listed(self.server.root)}.get(name, name)))
        if name.lower() == LIST.lower() and not os.path.isfile(full):
            body, ctype = update_list(self.server.root, self.server.run), 'text/xml; charset=utf-8'
        elif name and os.path.isfile(full):
            with open(full, 'rb') as f:
                body = f.read()
            ctype = 'text/plain' if name.endswith('.txt') else 'text/xml' if name.endswith('.xml') else 'application/octet-stream'
        else:
            self.send_error(404, 'Not Found')
            return
        self.send_response(200)
        self.send_header('Content-Type', ctype)
        self.send_header('Content-Length', str(len(body)))
        self.end_headers()
        if not head:
            self.wfile.write(body)

    def do_HEAD(self):
        self.do_GET(head=True)


def main():
    here = os.path.dirname(os.path.abspath(__file__))
    ap = argparse.ArgumentParser(description='local update server (see the top of this file)')
    ap.add_argument('--port', type=int, default=8080)
    ap.add_argument('--root', default=os.path.join(here, 'site'))
    ap.add_argument('--run', default='FreeScheduler.exe', help='RunApplication of a made update list')
    a = ap.parse_args()
    srv = ThreadingHTTPServer(('127.0.0.1', a.port), Handler)
    srv.root, srv.run = os.path.abspath(a.root), a.run
    print('update server on http://127.0.0.1:%d/ serving %s' % (a.port, srv.root), flush=True)
    srv.serve_forever()


if __name__ == '__main__':
    main()
