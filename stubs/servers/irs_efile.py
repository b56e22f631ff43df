#!/usr/bin/env python3
# Stand-in for the IRS e-file relay the program posts its 940/941/943/944 returns to (IRSComApi,
# setting IrsApiUrl), written from what the callers send and read:
#   POST /api/IRSSubmission/send  {environment, efin, submissionId, formType, taxYear, tin,
#        taxPeriodBegin, taxPeriodEnd, submissionXml} -> {success, submissionId} or {success:false, error}
#   GET  /api/IRSSubmission/ack/{submissionId}?environment=ATS|PROD
#        -> {success, submissionId, status Accepted|Rejected, receiptId, validationComplete,
#            acknowledgementXml, errors:[{rule, message}]}
# Each submission is kept in data/irs/<environment>/<submissionId>/ (request.json, submission.xml,
# ack.json). The return is checked when it arrives: the XML must be well formed and its
# ReturnTypeCd (941 for formType 941 or 941PR), TaxYr and filer EIN must agree with formType,
# taxYear and tin; a return that passes is accepted with a new receipt id, otherwise it is
# rejected with the reasons.
import json
import os
import random
import re
import threading
import xml.etree.ElementTree as ET
from datetime import datetime, timezone
from urllib.parse import parse_qs, unquote
from xml.sax.saxutils import escape

from common import JsonHandler, data_dir, serve

LOCK = threading.Lock()
ID_RE = re.compile(r"^[A-Za-z0-9]{1,40}$")


def _local(tag):
    return tag.rsplit("}", 1)[-1]


def _find_text(root, *path):
    """Text of the first element reached by the local names in path (namespace ignored)."""
    nodes = [root]
    for name in path:
        nodes = [c for n in nodes for c in n.iter() if _local(c.tag) == name]
        if not nodes:
            return None
    return (nodes[0].text or "").strip()


def validate(req):
    errors = []
    try:
        root = ET.fromstring(req.get("submissionXml") or "")
    except ET.ParseError as ex:
        return [{"rule": "XML", "message": "El XML de la declaración no es válido: %s" % ex}]
    form_type = str(req.get("formType") or "")
    return_type = _find_text(root, "ReturnHeader", "ReturnTypeCd")
    if return_type is None:
        errors.append({"rule": "ReturnTypeCd", "message": "Falta ReturnHeader/ReturnTypeCd."})
    elif not form_type.startswith(return_type) or not return_type:
        errors.append({"rule": "ReturnTypeCd",
                       "message": "ReturnTypeCd %s no corresponde a formType %s." % (return_type, form_type)})
    tax_yr = _find_text(root, "ReturnHeader", "TaxYr")
    # The 941 returns carry the year in the manifest only; a header TaxYr, where there is one, must agree.
    if tax_yr is not None and tax_yr != str(req.get("taxYear")):
        errors.append({"rule": "TaxYr", "message": "TaxYr %s no corresponde a taxYear %s." % (tax_yr, req.get("taxYear"))})
    ein = _find_text(root, "ReturnHeader", "Filer", "EIN")
    if ein is None:
        errors.append({"rule": "EIN", "message": "Falta ReturnHeader/Filer/EIN."})
    elif ein != str(req.get("tin") or ""):
        errors.append({"rule": "EIN", "message": "El EIN %s del XML no corresponde al TIN %s enviado." % (ein, req.get("tin"))})
    elif not re.fullmatch(r"\d{9}", ein):
        errors.append({"rule": "EIN", "message": "El EIN debe tener 9 dígitos."})
    return errors


def ack_xml(req, status, receipt, errors, when):
    lines = ["<?xml version=\"1.0\" encoding=\"UTF-8\"?>", "<Acknowledgement>",
             "<SubmissionId>%s</SubmissionId>" % escape(req["submissionId"]),
             "<EFIN>%s</EFIN>" % escape(str(req.get("efin") or "")),
             "<TaxYr>%s</TaxYr>" % escape(str(req.get("taxYear") or "")),
             "<SubmissionTyp>%s</SubmissionTyp>" % escape(str(req.get("formType") or "")),
             "<AcceptanceStatusTxt>%s</AcceptanceStatusTxt>" % status,
             "<SubmissionValidationCompInd>true</SubmissionValidationCompInd>",
             "<StatusDt>%s</StatusDt>" % when]
    if receipt:
        lines.append("<ReceiptId>%s</ReceiptId>" % receipt)
    if errors:
        lines.append("<ValidationErrorList errorCnt=\"%d\">" % len(errors))
        for e in errors:
            lines.append("<ValidationErrorGrp><RuleNum>%s</RuleNum><ErrorMessageTxt>%s</ErrorMessageTxt></ValidationErrorGrp>"
                         % (escape(e["rule"]), escape(e["message"])))
        lines.append("</ValidationErrorList>")
    lines.append("</Acknowledgement>")
    return "\n".join(lines)


class Handler(JsonHandler):
    def do_route(self, method, path, query):
        if method == "POST" and path == "/api/IRSSubmission/send":
            return self.send_submission(self.read_json())
        m = re.fullmatch(r"/api/IRSSubmission/ack/([^/]+)", path)
        if method == "GET" and m:
            env = (parse_qs(query).get("environment") or [""])[0]
            return self.acknowledgement(unquote(m.group(1)), env)
        self.send_json(404, {"success": False, "error": "Ruta desconocida: " + path})

    def send_submission(self, req):
        sid = str(req.get("submissionId") or "")
        env = str(req.get("environment") or "")
        if env not in ("ATS", "PROD"):
            return self.send_json(400, {"success": False, "submissionId": sid, "error": "environment debe ser ATS o PROD."})
        if not ID_RE.match(sid):
            return self.send_json(400, {"success": False, "submissionId": sid, "error": "submissionId no válido."})
        if not req.get("submissionXml"):
            return self.send_json(400, {"success": False, "submissionId": sid, "error": "Falta submissionXml."})
        folder = os.path.join(data_dir("irs", env), sid)
        with LOCK:
            if os.path.exists(folder):
                return self.send_json(409, {"success": False, "submissionId": sid,
                                            "error": "El submissionId %s ya fue recibido." % sid})
            os.makedirs(folder)
        with open(os.path.join(folder, "submission.xml"), "w", encoding="utf-8") as f:
            f.write(req["submissionXml"])
        with open(os.path.join(folder, "request.json"), "w", encoding="utf-8") as f:
            json.dump({k: v for k, v in req.items() if k != "submissionXml"}, f, ensure_ascii=False, indent=1)
        errors = validate(req)
        now = datetime.now(timezone.utc)
        status = "Rejected" if errors else "Accepted"
        receipt = "" if errors else "%s%08d" % (now.strftime("%Y%j"), random.SystemRandom().randrange(10 ** 8))
        ack = {"success": True, "submissionId": sid, "status": status, "receiptId": receipt,
               "validationComplete": True, "errors": errors,
               "acknowledgementXml": ack_xml(req, status, receipt, errors, now.strftime("%Y-%m-%d"))}
        with open(os.path.join(folder, "ack.json"), "w", encoding="utf-8") as f:
            json.dump(ack, f, ensure_ascii=False, indent=1)
        self.send_json(200, {"success": True, "submissionId": sid})

    def acknowledgement(self, sid, env):
        ok = env in ("ATS", "PROD") and ID_RE.match(sid)
        path = os.path.join(data_dir("irs", env), sid, "ack.json") if ok else ""
        if not ok or not os.path.isfile(path):
            return self.send_json(404, {"success": False, "submissionId": sid,
                                        "error": "No existe la transmisión %s en %s." % (sid, env)})
        with open(path, encoding="utf-8") as f:
            self.send_json(200, json.load(f))


if __name__ == "__main__":
    serve(Handler, 8702)
