#!/usr/bin/python3
"""Stands for the internet servers the programs name: an HTTP proxy on 127.0.0.1 that serves
RUN/www/<host>/<path> (index.html for a path ending in /) for http and, through CONNECT, https with
certificates from its own CA (RUN/server/ca.pem, made at the first start), answers 404 where no file
is, and writes each request to RUN/journal. Usage: proxy.py RUN; the port goes to RUN/server/port."""
import http.server, mimetypes, os, ssl, subprocess, sys, threading, time, urllib.parse

run = os.path.abspath(sys.argv[1])
www, sd = os.path.join(run, 'www'), os.path.join(run, 'server')
os.makedirs(os.path.join(sd, 'certs'), exist_ok=True)
ca, cakey, key = sd + '/ca.pem', sd + '/ca.key', sd + '/certs/key.pem'
lock = threading.Lock()


def openssl(*args):
    subprocess.run(['openssl', *args], check=True, capture_output=True)


def journal(line):
    with lock, open(os.path.join(run, 'journal'), 'a') as f:
        f.write(line + '\n')


def context(host):
    crt = f'{sd}/certs/{host}.pem'
    with lock:
        if not os.path.exists(crt):
            openssl('req', '-x509', '-new', '-key', key, '-subj', '/CN=' + host, '-days', '825',
                    '-addext', 'subjectAltName=DNS:' + host, '-addext', 'extendedKeyUsage=serverAuth',
                    '-CA', ca, '-CAkey', cakey, '-out', crt)
    ctx = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    ctx.load_cert_chain(crt, key)
    return ctx


class Handler(http.server.BaseHTTPRequestHandler):
    scheme, host = 'http', None

    def log_message(self, *args):
        pass

    def do_CONNECT(self):
        host = self.path.rsplit(':', 1)[0].lower()
        self.send_response(200, 'Connection established')
        self.end_headers()
        try:
            conn = context(host).wrap_socket(self.connection, server_side=True)
        except (OSError, subprocess.CalledProcessError) as e:
            journal(f'CONNECT {host} TLS failed: {e}')
            return
        self.connection, self.scheme, self.host = conn, 'https', host
        self.rfile, self.wfile = conn.makefile('rb'), conn.makefile('wb')
        self.close_connection = False
        while not self.close_connection:
            self.handle_one_request()
        self.wfile.flush()
        conn.close()

    def serve(self, body=True):
        u = urllib.parse.urlsplit(self.path)
        host = (u.hostname or self.host or self.headers.get('Host', '').split(':')[0]).lower()
        path = urllib.parse.unquote(u.path or '/')
        base = os.path.join(www, host)
        f = os.path.normpath(os.path.join(base, path.lstrip('/') + ('index.html' if path.endswith('/') else '')))
        ok = f.startswith(base + os.sep) and os.path.isfile(f)
        journal(f'{self.command} {u.scheme or self.scheme}://{host}{u.path}{"?" + u.query if u.query else ""} {200 if ok else 404}')
        n = int(self.headers.get('Content-Length') or 0)
        if n:
            self.rfile.read(n)
        data = open(f, 'rb').read() if ok else b''
        self.send_response(200 if ok else 404)
        self.send_header('Content-Type', mimetypes.guess_type(f)[0] or 'application/octet-stream')
        self.send_header('Content-Length', str(len(data)))
        self.end_headers()
        if body:
            self.wfile.write(data)

    do_GET = do_POST = serve

    def do_HEAD(self):
        self.serve(False)


if not os.path.exists(ca):
    openssl('req', '-x509', '-new', '-newkey', 'rsa:2048', '-nodes', '-keyout', cakey, '-out', ca, '-days', '3650',
            '-subj', '/CN=Windows host stand-in CA', '-addext', 'basicConstraints=critical,CA:TRUE',
            '-addext', 'keyUsage=critical,keyCertSign,cRLSign')
if not os.path.exists(key):
    openssl('genrsa', '-out', key, '2048')
server = http.server.ThreadingHTTPServer(('127.0.0.1', 0), Handler)
with open(sd + '/port.tmp', 'w') as p:
    p.write(str(server.server_address[1]))
os.replace(sd + '/port.tmp', sd + '/port')
threading.Thread(target=server.serve_forever, daemon=True).start()
parent = os.getppid()
while os.getppid() == parent:  # ends with the host script that started it
    time.sleep(1)
