# The media host (media.example) and the update and download hosts over HTTPS: Debian python3's
# http.server, serving a folder on 127.0.0.1 through TLS with a certificate and key that openssl made
# here (see README.md).
# python3 MediaHost.py CERT KEY DIR [port]   (port 443 by default)
import functools, http.server, ssl, sys

cert, key, folder = sys.argv[1:4]
context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
context.load_cert_chain(cert, key)
handler = functools.partial(http.server.SimpleHTTPRequestHandler, directory=folder)
server = http.server.ThreadingHTTPServer(("127.0.0.1", int(sys.argv[4]) if len(sys.argv) > 4 else 443), handler)
server.socket = context.wrap_socket(server.socket, server_side=True)
server.serve_forever()
