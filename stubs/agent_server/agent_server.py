#!/usr/bin/env python3
# Stand-in for the agent server that POSSync's SOAP proxy brivinia.BriviNiaAgentApi calls
# (SOAP 1.1, RPC/encoded, namespace http://tempuri.org/BriviNiaAgentApi/message/).
# Only the operations POSSync uses:
#   SETSINCF(NCASCOD)            -> Boolean  marks the till as asking for a sync
#   _7SYNCPOS(CCASCOD, cData)    -> String   base64 of the binary stream DataClass.BuildCSV decodes,
#                                            built from the tables in tables/*.csv
#   DepunereBonCSV(cPachetCSV)   -> Integer  stores the receipt package as received/<n>.bon, returns n
#   ConfirmareBord(lBord_cod)    -> Boolean  True when received/<n>.bon is stored
# Usage: python3 agent_server.py [port] [folder]   (default 8090, listens on 127.0.0.1, POST on any
# path; folder holds tables/ and received/, default the folder of this script)
#
# tables/<name>.csv (';'-separated): line 1 the column names, line 2 the field kinds
# (I integer, C text, N<d> number with d decimals), then the rows. <name> is the table name
# POSSync writes as <name>.csv in its import_path.
#
# The stream (every integer is 4 bytes, big-endian, stored as value + 2^31, as BinIntToStr reads it):
#   int table count; per table: name, '@', int field count, int record count, int offset of its data
#   at offset: each field's kind + NUL ("I", "C", or "N" + decimals digit + " ": BuildCSV takes
#   the character before the last one as the decimals), each field's name + NUL, then the rows:
#   I -> int; N -> int of value * 10^d; C -> one length byte (BuildCSV skips it), the text, NUL.
# Text is windows-1252, which POSSync reads back with Encoding.Default.

import base64
import os
import sys
import threading
import time
from decimal import Decimal, ROUND_HALF_UP
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from xml.etree import ElementTree as ET
from xml.sax.saxutils import escape

HERE = os.path.dirname(os.path.abspath(__file__))
TABLES = os.path.join(HERE, "tables")
RECEIVED = os.path.join(HERE, "received")

SOAP_ENV = "http://schemas.xmlsoap.org/soap/envelope/"
MSG_NS = "http://tempuri.org/BriviNiaAgentApi/message/"

lock = threading.Lock()
sync_marks = {}  # till code -> time of its SETSINCF


def enc_int(v):
    return ((int(v) + 2 ** 31) & 0xFFFFFFFF).to_bytes(4, "big")


def enc_text(s):
    return s.encode("cp1252", errors="replace")


def read_table(path):
    with open(path, encoding="utf-8", newline="") as f:
        lines = [ln.rstrip("\r\n") for ln in f if ln.strip()]
    names = lines[0].split(";")
    kinds = lines[1].split(";")
    rows = [ln.split(";") for ln in lines[2:]]
    return names, kinds, rows


def table_data(names, kinds, rows):
    out = bytearray()
    for k in kinds:
        out += b"N" + k[1:].encode() + b" " if k[0] == "N" else k[0].encode()
        out += b"\0"
    for n in names:
        out += enc_text(n) + b"\0"
    for row in rows:
        for k, v in zip(kinds, row):
            v = v.strip()
            if k[0] == "I":
                out += enc_int(v or 0)
            elif k[0] == "N":
                out += enc_int((Decimal(v or "0") * 10 ** int(k[1:])).to_integral_value(ROUND_HALF_UP))
            else:
                t = enc_text(v)
                out += bytes([min(len(t), 255)]) + t + b"\0"
    return bytes(out)


def build_stream():
    files = sorted(f for f in os.listdir(TABLES) if f.endswith(".csv"))
    heads, datas = [], []
    for f in files:
        names, kinds, rows = read_table(os.path.join(TABLES, f))
        heads.append((enc_text(f[:-4]), len(names), len(rows)))
        datas.append(table_data(names, kinds, rows))
    offset = 4 + sum(len(n) + 1 + 12 for n, _, _ in heads)
    out = bytearray(enc_int(len(files)))
    for (name, nf, nr), data in zip(heads, datas):
        out += name + b"@" + enc_int(nf) + enc_int(nr) + enc_int(offset)
        offset += len(data)
    for data in datas:
        out += data
    return bytes(out)


def SETSINCF(NCASCOD):
    with lock:
        sync_marks[int(NCASCOD)] = time.time()
    return True


def _7SYNCPOS(CCASCOD, cData):
    with lock:
        mark = sync_marks.pop(int(CCASCOD or 0), None)
    sys.stderr.write("sync till %s date %s (SETSINCF before: %s)\n" % (CCASCOD, cData, mark is not None))
    return base64.b64encode(build_stream()).decode("ascii")


def DepunereBonCSV(cPachetCSV):
    with lock:
        os.makedirs(RECEIVED, exist_ok=True)
        nrs = [int(f[:-4]) for f in os.listdir(RECEIVED) if f.endswith(".bon") and f[:-4].isdigit()]
        nr = max(nrs, default=0) + 1
        with open(os.path.join(RECEIVED, "%d.bon" % nr), "w", encoding="utf-8", newline="") as f:
            f.write(cPachetCSV or "")
    return nr


def ConfirmareBord(lBord_cod):
    return int(lBord_cod) > 0 and os.path.isfile(os.path.join(RECEIVED, "%d.bon" % int(lBord_cod)))


OPS = {
    "SETSINCF": (SETSINCF, ("NCASCOD",), "xsd:boolean"),
    "_7SYNCPOS": (_7SYNCPOS, ("CCASCOD", "cData"), "xsd:string"),
    "DepunereBonCSV": (DepunereBonCSV, ("cPachetCSV",), "xsd:int"),
    "ConfirmareBord": (ConfirmareBord, ("lBord_cod",), "xsd:boolean"),
}


def envelope(body):
    return ('<?xml version="1.0" encoding="utf-8"?>'
            '<soap:Envelope xmlns:soap="%s" xmlns:soapenc="http://schemas.xmlsoap.org/soap/encoding/"'
            ' xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance" xmlns:xsd="http://www.w3.org/2001/XMLSchema">'
            '<soap:Body soap:encodingStyle="http://schemas.xmlsoap.org/soap/encoding/">%s</soap:Body>'
            '</soap:Envelope>' % (SOAP_ENV, body)).encode("utf-8")


class Handler(BaseHTTPRequestHandler):
    protocol_version = "HTTP/1.1"

    def do_POST(self):
        data = self.rfile.read(int(self.headers.get("Content-Length", 0)))
        try:
            body = ET.fromstring(data).find("{%s}Body" % SOAP_ENV)
            call = body[0]
            op = call.tag.split("}")[-1]
            func, params, xtype = OPS[op]
            args = {p.tag.split("}")[-1]: p.text for p in call}
            result = func(*[args.get(p) for p in params])
            if isinstance(result, bool):
                result = "true" if result else "false"
            resp = envelope('<m:%sResponse xmlns:m="%s"><Result xsi:type="%s">%s</Result></m:%sResponse>'
                            % (op, MSG_NS, xtype, escape(str(result)), op))
            status = 200
        except Exception as ex:
            resp = envelope('<soap:Fault><faultcode>soap:Server</faultcode><faultstring>%s</faultstring></soap:Fault>'
                            % escape("%s: %s" % (type(ex).__name__, ex)))
            status = 500
        self.send_response(status)
        self.send_header("Content-Type", "text/xml; charset=utf-8")
        self.send_header("Content-Length", str(len(resp)))
        self.end_headers()
        self.wfile.write(resp)


if __name__ == "__main__":
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 8090
    if len(sys.argv) > 2:
        TABLES, RECEIVED = os.path.join(sys.argv[2], "tables"), os.path.join(sys.argv[2], "received")
    ThreadingHTTPServer(("127.0.0.1", port), Handler).serve_forever()
