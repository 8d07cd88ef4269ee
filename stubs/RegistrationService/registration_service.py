#!/usr/bin/env python3
"""Stand-in for the registration web service that GalsaVik's frmRegister calls through
pelderixprojections.wsHydraReg (SOAP 1.1, namespace http://registration.example/). It is not the
sign-in service: it answers SaveRegistrationInfo, the one operation the program calls, prints
every registration it gets on stdout, keeps nothing and grants no level and no licence.

Start:  python3 stubs/RegistrationService/registration_service.py [port]
The port defaults to 8765, that of the GalsaVik_pelderixprojections_wsHydraReg setting
(http://localhost:8765/wsHydraReg.asmx). It prints "listening on <url>" once it is ready, then
one line "SaveRegistrationInfo <data>" per registration; Ctrl+C stops it.
"""
import sys
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from xml.etree import ElementTree
from xml.sax.saxutils import escape

SOAP = "http://schemas.xmlsoap.org/soap/envelope/"
NS = "http://registration.example/"


class Handler(BaseHTTPRequestHandler):
    protocol_version = "HTTP/1.1"

    def do_POST(self):
        body = self.rfile.read(int(self.headers.get("Content-Length", 0)))
        try:
            call = ElementTree.fromstring(body).find(f"{{{SOAP}}}Body")[0]
            operation = call.tag.split("}")[-1]
        except (ElementTree.ParseError, IndexError, TypeError):
            return self.reply(400, fault("soap:Client", "Not a SOAP request"))
        if operation != "SaveRegistrationInfo":
            return self.reply(500, fault("soap:Client", f"{operation} is not served by this stand-in"))
        data = call.findtext(f"{{{NS}}}data", "")
        print("SaveRegistrationInfo", data, flush=True)
        self.reply(200, f'<SaveRegistrationInfoResponse xmlns="{NS}"><SaveRegistrationInfoResult>'
                        f'{escape("Your registration has been received.")}'
                        f"</SaveRegistrationInfoResult></SaveRegistrationInfoResponse>")

    def reply(self, status, content):
        payload = (f'<?xml version="1.0" encoding="utf-8"?><soap:Envelope xmlns:soap="{SOAP}">'
                   f"<soap:Body>{content}</soap:Body></soap:Envelope>").encode("utf-8")
        self.send_response(status)
        self.send_header("Content-Type", "text/xml; charset=utf-8")
        self.send_header("Content-Length", str(len(payload)))
        self.end_headers()
        self.wfile.write(payload)

    def log_message(self, *args):
        pass


def fault(code, text):
    return f"<soap:Fault><faultcode>{code}</faultcode><faultstring>{escape(text)}</faultstring></soap:Fault>"


if __name__ == "__main__":
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 8765
    server = ThreadingHTTPServer(("localhost", port), Handler)
    print(f"listening on http://localhost:{port}/", flush=True)
    try:
        server.serve_forever()
    except KeyboardInterrupt:
        pass
