#!/usr/bin/env python3
# Stand-ins for the outside servers the program calls, on 127.0.0.1, written from the program's calls:
# - the SMS-code web service behind yunmessage1.Message (004; SOAP at /message.asmx): SendCode and
#   SendPwdCode issue a code for a mobile, keep it in MariaDB's braririx.MobCheckCode (kind 0 register /
#   1 find password, state 1 sent), where the procedures Get_CheckCode and Get_FindPwd look for it, and
#   print "SMS code for <mob>: <code>" instead of texting it; CheckCode and CheckPwdCode check a code
#   through those procedures;
# - the IP web service behind WebPublicFunction.PublicFunction (002; SOAP at /publicfunction.asmx):
#   GetIpInfo gives the caller's address;
# - the express tracking service BF_ExpressSearch (001) asks: GET /express?com=<company>&nu=<parcel>,
#   answered from the parcels in parcels.json, as XML or, for the companies BF_Express.IsXML names, as
#   the HTML table it reads;
# - the web server of the files the program downloads: every other GET is a file under files/;
# - the SMTP server jmail.Message sends through: a sink that prints each mail it receives.
# Env: WEBSERVICES_PORT (8056), SMTP_PORT (2525), MARIADB_SOCKET (<repo>/.run/mariadb.sock).
import email, email.policy, http.server, json, os, random, socketserver, subprocess, sys, threading
import xml.etree.ElementTree as ET
from urllib.parse import parse_qs, urlsplit
from xml.sax.saxutils import escape

HERE = os.path.dirname(os.path.abspath(__file__))
SOCK = os.environ.get("MARIADB_SOCKET", os.path.join(HERE, "..", "..", ".run", "mariadb.sock"))
SOAP_NS = "http://schemas.xmlsoap.org/soap/envelope/"
HTML_COMPANIES = {"youzhengguonei", "ems", "emsen", "shentong", "shunfeng"}
TD = "<td width='%s' style='border:1px solid #DDDDDD;font-size:12px;line-height:22px;padding:3px 5px;'>"
TH = "<td width='%s' style='background:#64AADB;border:1px solid #75C2EF;color:#FFFFFF;font-size:14px;font-weight:bold;height:28px;line-height:28px;text-indent:15px;'>"
TABLE = ("<table width='520px' border='0' cellspacing='0' cellpadding='0' id='showtablecontext' "
         "style='border-collapse:collapse;border-spacing:0;'><tr>" + TH % 163 + "时间</td>" + TH % 354 + "地点和跟踪进度</td></tr><tr>")


def sql(query, **values):
    """Runs query on braririx; the values go in as user variables @name made from hex literals (UTF-8 bytes),
    so no value is read as SQL."""
    sets = "".join(f"SET @{k} = X'{str(v).encode().hex()}';" for k, v in values.items())
    r = subprocess.run(["mariadb", f"--socket={SOCK}", "-uroot", "-N", "-B", "braririx", "-e", sets + query],
                       capture_output=True, text=True)
    if r.returncode:
        raise RuntimeError(r.stderr.strip())
    return [line.split("\t") for line in r.stdout.splitlines()]


def send_code(mob, kind):
    """SendCode (kind 0) / SendPwdCode (kind 1): 0 registered (SendCode) or not registered (SendPwdCode),
    1 a code was sent in the last 2 minutes, 5 sent."""
    registered, recent = sql("SELECT EXISTS(SELECT 1 FROM UserInfo WHERE mob = @mob AND isdel = 0),"
                             " EXISTS(SELECT 1 FROM MobCheckCode WHERE mob = @mob AND kind = @kind AND state = 1"
                             " AND inpttime >= NOW() - INTERVAL 2 MINUTE)", mob=mob, kind=kind)[0]
    if registered == ("1" if kind == 0 else "0"):
        return 0
    if recent == "1":
        return 1
    code = "%06d" % random.SystemRandom().randrange(1000000)
    sql("INSERT INTO MobCheckCode (mob, code, kind, state) VALUES (@mob, @code, @kind, 1)", mob=mob, code=code, kind=kind)
    print(f"SMS code for {mob}: {code}", flush=True)
    return 5


def check_code(proc, mob, code):
    """CheckCode / CheckPwdCode: the answer of Get_CheckCode / Get_FindPwd (2 = the code is right)."""
    return int(sql(f"CALL {proc}(@mob, @code, @r); SELECT @r", mob=mob, code=code)[-1][0])


SERVICES = {
    "/message.asmx": ("http://tempuri.org/YunService/Message", {
        "SendCode": lambda a, ip: send_code(a.get("mob", ""), 0),
        "SendPwdCode": lambda a, ip: send_code(a.get("mob", ""), 1),
        "CheckCode": lambda a, ip: check_code("Get_CheckCode", a.get("mob", ""), a.get("code", "")),
        "CheckPwdCode": lambda a, ip: check_code("Get_FindPwd", a.get("mob", ""), a.get("code", "")),
    }),
    "/publicfunction.asmx": ("http://tempuri.org/ExInterface/PublicFunction", {
        "GetIpInfo": lambda a, ip: ip,
    }),
}


def express(com, nu):
    """The records of parcel nu of company com from parcels.json, in the reply form BF_ExpressSearch reads."""
    with open(os.path.join(HERE, "parcels.json"), encoding="utf-8") as f:
        recs = json.load(f).get(com, {}).get(nu.strip(), [])
    if com in HTML_COMPANIES:
        if not recs:
            return "text/html", ""
        rows = "</tr><tr>".join(TD % 163 + escape(t) + "</td>" + TD % 354 + escape(c) + "</td>" for t, c in recs)
        return "text/html", TABLE + rows + "</tr></table>"
    data = "".join(f"<data><time>{escape(t)}</time><context>{escape(c)}</context></data>" for t, c in recs)
    status, msg = ("1", "ok") if recs else ("0", "no such parcel")
    return "text/xml", f'<?xml version="1.0" encoding="UTF-8"?><xml><message>{msg}</message><status>{status}</status>{data}</xml>'


class Handler(http.server.SimpleHTTPRequestHandler):
    protocol_version = "HTTP/1.1"

    def __init__(self, *args, **kw):
        super().__init__(*args, directory=os.path.join(HERE, "files"), **kw)

    def reply(self, status, ctype, text):
        body = text.encode("utf-8")
        self.send_response(status)
        self.send_header("Content-Type", ctype + "; charset=utf-8")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def do_GET(self):
        url = urlsplit(self.path)
        if url.path.lower() != "/express":
            return super().do_GET()
        q = {k: v[0] for k, v in parse_qs(url.query).items()}
        self.reply(200, *express(q.get("com", ""), q.get("nu", "")))

    def do_POST(self):
        service = SERVICES.get(urlsplit(self.path).path.lower())
        body = self.rfile.read(int(self.headers.get("Content-Length") or 0))
        if not service:
            return self.reply(404, "text/plain", "no such service")
        ns, ops = service
        try:
            call = ET.fromstring(body).find(f"{{{SOAP_NS}}}Body")[0]
            op = call.tag.split("}")[-1]
            args = {c.tag.split("}")[-1]: c.text or "" for c in call}
            if op not in ops:
                raise LookupError(f"no operation {op}")
            result = ops[op](args, self.client_address[0])
            self.reply(200, "text/xml", f'<?xml version="1.0" encoding="utf-8"?><soap:Envelope xmlns:soap="{SOAP_NS}"><soap:Body>'
                       f'<{op}Response xmlns="{ns}"><{op}Result>{escape(str(result))}</{op}Result></{op}Response></soap:Body></soap:Envelope>')
        except Exception as e:
            self.log_message("SOAP fault: %r", e)
            self.reply(500, "text/xml", f'<?xml version="1.0" encoding="utf-8"?><soap:Envelope xmlns:soap="{SOAP_NS}"><soap:Body><soap:Fault>'
                       f'<faultcode>soap:Server</faultcode><faultstring>{escape(str(e))}</faultstring></soap:Fault></soap:Body></soap:Envelope>')


class Smtp(socketserver.StreamRequestHandler):
    """Takes every mail and prints its envelope, subject and text."""

    def say(self, line):
        self.wfile.write((line + "\r\n").encode())

    def handle(self):
        self.say("220 127.0.0.1 SMTP sink")
        sender, rcpts = "", []
        for line in self.rfile:
            cmd = line.decode("utf-8", "replace").strip()
            verb = cmd[:4].upper()
            if verb == "MAIL":
                sender, rcpts = cmd[10:].strip(), []
            elif verb == "RCPT":
                rcpts.append(cmd[8:].strip())
            elif verb == "DATA":
                self.say("354 End data with <CR><LF>.<CR><LF>")
                data = []
                for d in self.rfile:
                    if d.rstrip(b"\r\n") == b".":
                        break
                    data.append(d[1:] if d.startswith(b"..") else d)
                m = email.message_from_bytes(b"".join(data), policy=email.policy.default)
                part = m.get_body(("html", "plain"))
                print(f"---------- mail from {sender} to {', '.join(rcpts)}\nSubject: {m['Subject']}\n"
                      f"{part.get_content() if part else ''}\n---------- end of mail", flush=True)
            elif verb == "QUIT":
                return self.say("221 Bye")
            self.say("250 OK")


class Server(http.server.ThreadingHTTPServer):
    def handle_error(self, request, client_address):
        if not isinstance(sys.exc_info()[1], ConnectionError):  # frmUpdateLoading hangs up after the length
            super().handle_error(request, client_address)


if __name__ == "__main__":
    os.closerange(3, 65536)  # hold nothing the starter had open (such as a lock taken around a build)
    socketserver.ThreadingTCPServer.allow_reuse_address = True
    smtp = socketserver.ThreadingTCPServer(("127.0.0.1", int(os.environ.get("SMTP_PORT", 2525))), Smtp)
    smtp.daemon_threads = True
    threading.Thread(target=smtp.serve_forever, daemon=True).start()
    Server(("127.0.0.1", int(os.environ.get("WEBSERVICES_PORT", 8056))), Handler).serve_forever()
