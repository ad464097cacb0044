#!/usr/bin/env python3
"""Stand-in for the file-sync web service: a small SOAP 1.1 server on loopback.

It answers the one web method the program calls, GetScalarQueryVersionByAPName, by looking the
application name up in a version list (lines NAME=VERSION, read at each call, so the list can be
changed while it runs). An unknown name gets an empty answer; any other method gets a SOAP fault.

    python3 FileSyncWebService.py [--port 8731] [--versions versions.txt]
"""
import argparse
import os
import re
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from xml.sax.saxutils import escape

NS = 'http://tempuri.org/'
ENVELOPE = ('<?xml version="1.0" encoding="utf-8"?>'
            '<soap:Envelope xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/"><soap:Body>{}'
            '</soap:Body></soap:Envelope>')


def lookup(versions, name):
    try:
        with open(versions, encoding='utf-8') as f:
            for line in f:
                key, sep, value = line.strip().partition('=')
                if sep and key.strip() == name:
                    return value.strip()
    except FileNotFoundError:
        pass
    return ''


class Handler(BaseHTTPRequestHandler):
    versions = 'versions.txt'

    def do_POST(self):
        body = self.rfile.read(int(self.headers.get('Content-Length', 0))).decode('utf-8')
        action = self.headers.get('SOAPAction', '').strip('"')
        if action == NS + 'GetScalarQueryVersionByAPName':
            m = re.search(r'<(?:\w+:)?APName>(.*?)</(?:\w+:)?APName>', body, re.S)
            name = m.group(1) if m else ''
            name = name.replace('&lt;', '<').replace('&gt;', '>').replace('&amp;', '&')
            result = escape(lookup(self.versions, name))
            self.reply(200, f'<GetScalarQueryVersionByAPNameResponse xmlns="{NS}">'
                            f'<GetScalarQueryVersionByAPNameResult>{result}</GetScalarQueryVersionByAPNameResult>'
                            '</GetScalarQueryVersionByAPNameResponse>')
        else:
            self.reply(500, '<soap:Fault><faultcode>soap:Client</faultcode>'
                            f'<faultstring>Unknown SOAPAction {escape(action)}</faultstring></soap:Fault>')

    def reply(self, status, content):
        data = ENVELOPE.format(content).encode('utf-8')
        self.send_response(status)
        self.send_header('Content-Type', 'text/xml; charset=utf-8')
        self.send_header('Content-Length', str(len(data)))
        self.end_headers()
        self.wfile.write(data)

    def log_message(self, *args):
        pass


def main():
    here = os.path.dirname(os.path.abspath(__file__))
    parser = argparse.ArgumentParser()
    parser.add_argument('--port', type=int, default=8731)
    parser.add_argument('--versions', default=os.path.join(here, 'versions.txt'))
    args = parser.parse_args()
    Handler.versions = args.versions
    server = ThreadingHTTPServer(('127.0.0.1', args.port), Handler)
    print(f'listening on 127.0.0.1:{args.port}', flush=True)
    server.serve_forever()


if __name__ == '__main__':
    main()
