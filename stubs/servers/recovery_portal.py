#!/usr/bin/env python3
# Stand-in for the password recovery portal of the RecuperarAcceso form (setting PortalUrl),
# written from what the form sends and reads:
#   POST /api/nominas/recovery/request  {Email}
#        -> 200 whether or not the address is registered; when it belongs to an active user of an
#           active tenant, an 8-digit code (valid 15 minutes) is mailed to it through the SMTP
#           stand-in. A second request for the same address within 60 s -> 429 {message}.
#   POST /api/nominas/recovery/confirm  {Email, Code, NewPassword}
#        -> with the right code, the users with that e-mail get the new password, stored the way
#           NmPasswordSecurity stores it (pbkdf2_sha256$100000$salt$hash); otherwise 400 with the
#           reason as plain text (the form shows the body). Five wrong codes void the code.
# Pending codes are kept (hashed) in data/recovery/.
import base64
import hashlib
import json
import os
import secrets
import smtplib
import threading
import time
from email.message import EmailMessage

from common import JsonHandler, SMTP_HOST, SMTP_PORT, data_dir, serve, sql

LOCK = threading.Lock()
CODE_TTL = 15 * 60
REQUEST_GAP = 60
MAX_TRIES = 5
ITERATIONS = 100000


def _state_path(email):
    return os.path.join(data_dir("recovery"), hashlib.sha256(email.encode("utf-8")).hexdigest() + ".json")


def _load(email):
    try:
        with open(_state_path(email), encoding="utf-8") as f:
            return json.load(f)
    except FileNotFoundError:
        return None


def _save(email, state):
    with open(_state_path(email), "w", encoding="utf-8") as f:
        json.dump(state, f)


def _code_hash(email, code):
    return hashlib.sha256((email + "|" + code).encode("utf-8")).hexdigest()


def password_hash(password):
    salt = secrets.token_bytes(16)
    key = hashlib.pbkdf2_hmac("sha256", password.encode("utf-8"), salt, ITERATIONS, 32)
    return "pbkdf2_sha256$%d$%s$%s" % (ITERATIONS, base64.b64encode(salt).decode(), base64.b64encode(key).decode())


def registered(email):
    return sql("SELECT COUNT(*) FROM nm_admin.nm_users u JOIN nm_admin.nm_tenants t ON t.tenant_key=u.tenant_key "
               "WHERE LOWER(TRIM(u.email))=%s AND u.active=1 AND t.active=1", email)[0][0] != "0"


def send_code(email, code):
    msg = EmailMessage()
    msg["From"] = "recuperacion@portal.localhost"
    msg["To"] = email
    msg["Subject"] = "Código de recuperación de acceso"
    msg.set_content("Su código de recuperación es %s.\nVence en %d minutos." % (code, CODE_TTL // 60))
    with smtplib.SMTP(SMTP_HOST, SMTP_PORT, timeout=10) as s:
        s.send_message(msg)


class Handler(JsonHandler):
    def do_route(self, method, path, query):
        if method == "POST" and path == "/api/nominas/recovery/request":
            return self.request_code(self.read_json())
        if method == "POST" and path == "/api/nominas/recovery/confirm":
            return self.confirm(self.read_json())
        self.send_json(404, {"message": "Ruta desconocida: " + path})

    def request_code(self, req):
        email = str(req.get("Email") or "").strip().lower()
        if "@" not in email:
            return self.send_text(400, "Correo electrónico no válido.")
        with LOCK:
            state = _load(email) or {}
            wait = int(state.get("requested", 0) + REQUEST_GAP - time.time())
            if wait > 0:
                return self.send_json(429, {"message": "Espere %d segundos antes de pedir otro código." % wait})
            state = {"requested": time.time()}
            if registered(email):
                code = "%08d" % secrets.randbelow(10 ** 8)
                send_code(email, code)
                state.update({"code": _code_hash(email, code), "expires": time.time() + CODE_TTL, "tries": 0})
            _save(email, state)
        self.send_json(200, {"message": "Si el correo está registrado, recibirá un código."})

    def confirm(self, req):
        email = str(req.get("Email") or "").strip().lower()
        code = str(req.get("Code") or "").strip()
        new_password = str(req.get("NewPassword") or "")
        if not 4 <= len(new_password) <= 128:
            return self.send_text(400, "La contraseña debe tener entre 4 y 128 caracteres.")
        with LOCK:
            state = _load(email) or {}
            if not state.get("code") or state.get("expires", 0) < time.time() or state.get("tries", 0) >= MAX_TRIES:
                return self.send_text(400, "El código no es válido o ya venció. Pida uno nuevo.")
            if not secrets.compare_digest(state["code"], _code_hash(email, code)):
                state["tries"] = state.get("tries", 0) + 1
                _save(email, state)
                return self.send_text(400, "El código no es correcto.")
            sql("UPDATE nm_admin.nm_users u JOIN nm_admin.nm_tenants t ON t.tenant_key=u.tenant_key "
                "SET u.password_hash=%s WHERE LOWER(TRIM(u.email))=%s AND u.active=1 AND t.active=1",
                password_hash(new_password), email)
            state.pop("code", None)
            _save(email, state)
        self.send_json(200, {"message": "Contraseña actualizada."})


if __name__ == "__main__":
    serve(Handler, 8704)
