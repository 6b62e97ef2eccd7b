"""Stand-in for the Talmetix licence web service (SOAP 1.1, operation validacion, namespace
http://tempuri.org/) used by UTILITIES.talmetix.licencia and milaDex.drarotec.licencias.
It ALWAYS refuses: every validacion is answered with found false and no numeroServidor.
Run: /usr/bin/python3 stubs/licencias/servidor.py [port]   (listens on 127.0.0.1, default 8089)"""
import sys
import xml.etree.ElementTree as ET
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from xml.sax.saxutils import escape

SOAP = "http://schemas.xmlsoap.org/soap/envelope/"
NS = "http://tempuri.org/"


def sobre(cuerpo):
    return ('<?xml version="1.0" encoding="utf-8"?><soap:Envelope xmlns:soap="%s"><soap:Body>%s'
            '</soap:Body></soap:Envelope>' % (SOAP, cuerpo)).encode("utf-8")


class Licencias(BaseHTTPRequestHandler):
    def do_POST(self):
        datos = self.rfile.read(int(self.headers.get("Content-Length", 0)))
        try:
            peticion = ET.fromstring(datos).find("{%s}Body/{%s}validacion" % (SOAP, NS))
            cliente = peticion.findtext("{%s}eCliente" % NS, "")
            distribuidor = int(peticion.findtext("{%s}idDistribuidor" % NS, "0"))
            estado, respuesta = 200, sobre(
                '<validacionResponse xmlns="%s"><validacionResult><cliente>%s</cliente>'
                '<idDistribuidor>%d</idDistribuidor><found>false</found></validacionResult>'
                '</validacionResponse>' % (NS, escape(cliente), distribuidor))
        except Exception as e:  # not a validacion request: SOAP fault, as a web service answers
            estado, respuesta = 500, sobre('<soap:Fault><faultcode>soap:Client</faultcode><faultstring>%s'
                                          '</faultstring></soap:Fault>' % escape(str(e)))
        self.send_response(estado)
        self.send_header("Content-Type", "text/xml; charset=utf-8")
        self.send_header("Content-Length", str(len(respuesta)))
        self.end_headers()
        self.wfile.write(respuesta)


if __name__ == "__main__":
    ThreadingHTTPServer(("127.0.0.1", int(sys.argv[1]) if len(sys.argv) > 1 else 8089), Licencias).serve_forever()
