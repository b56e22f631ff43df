#!/usr/bin/env python3
# Stand-in for the cloud backup service (ABS) the program reaches through ABS_Manager and
# frmRestoreABS (setting AbsUrl), written from what the callers send and read. It keeps backups
# of each company database as mysqldump files in data/abs/<db_name>/ and works on the local
# MariaDB with the mysql/mysqldump clients.
#   GET  /api/backups             Bearer <token from nm_admin.nm_abs_tokens>
#        -> [{archivo, fecha, tamano}] of the token's company, newest first
#   POST /api/backups/restaurar   Bearer token, {archivo}
#        -> first a recovery backup of the current data, then the company database is rebuilt
#           from the chosen file -> {estado: "COMPLETED", archivo, recuperacion}
#   POST /api/support/diagnostic/create  {Token: login token (nm_login_tokens), Company: db_name}
#        -> a copy of the company database named aimdiag_<16 hex>_<company id>_<unix time>,
#           registered in nm_admin.nm_support_diagnostics -> {database}
#   POST /api/support/diagnostic/delete  {Token, Company: the aimdiag_ copy} -> drops it
# A backup is taken by the service itself: python3 abs_backups.py backup <db_name>
import os
import re
import secrets
import sys
import threading
import time
from datetime import datetime

from common import JsonHandler, data_dir, dump_database, load_database, login_user, recreate_database, serve, \
    sha256_hex, sql

DB_RE = re.compile(r"^[A-Za-z0-9_]{1,64}$")
DIAG_RE = re.compile(r"^aimdiag_[a-f0-9]{16}_[0-9]+_[0-9]+$")
FILE_RE = re.compile(r"^\d{8}_\d{6}[A-Za-z0-9_\-]*\.sql$")
LOCK = threading.Lock()


def take_backup(db_name, suffix=""):
    """Dumps db_name into its folder as yyyyMMdd_HHmmss<suffix>.sql and returns the file name."""
    folder = data_dir("abs", db_name)
    while True:
        name = datetime.now().strftime("%Y%m%d_%H%M%S") + suffix + ".sql"
        if not os.path.exists(os.path.join(folder, name)):
            break
        time.sleep(1)
    dump_database(db_name, os.path.join(folder, name))
    return name


def company_of_abs_token(header):
    """db_name of the active company a live ABS token was issued for, or None."""
    m = re.fullmatch(r"Bearer\s+([A-Fa-f0-9]{64})", (header or "").strip())
    if not m:
        return None
    rows = sql("SELECT c.db_name FROM nm_admin.nm_abs_tokens a JOIN nm_admin.nm_companies c ON c.id=a.company_id "
               "JOIN nm_admin.nm_users u ON u.id=a.user_id AND u.tenant_key=c.tenant_key "
               "WHERE a.token_hash=%s AND a.expires_at>UTC_TIMESTAMP() AND c.active=1 AND u.active=1 LIMIT 1",
               sha256_hex(m.group(1)))
    return rows[0][0] if rows else None


class Handler(JsonHandler):
    def do_route(self, method, path, query):
        if path in ("/api/backups", "/api/backups/restaurar"):
            db = company_of_abs_token(self.headers.get("Authorization"))
            if not db:
                return self.send_json(401, {"error": "Token no válido o vencido."})
            if method == "GET" and path == "/api/backups":
                return self.list_backups(db)
            if method == "POST" and path == "/api/backups/restaurar":
                return self.restore(db, str(self.read_json().get("archivo") or ""))
        if method == "POST" and path == "/api/support/diagnostic/create":
            return self.diagnostic_create(self.read_json())
        if method == "POST" and path == "/api/support/diagnostic/delete":
            return self.diagnostic_delete(self.read_json())
        self.send_json(404, {"error": "Ruta desconocida: " + path})

    def list_backups(self, db):
        folder = data_dir("abs", db)
        items = []
        for name in sorted(os.listdir(folder), reverse=True):
            full = os.path.join(folder, name)
            if FILE_RE.match(name) and os.path.isfile(full):
                stamp = datetime.strptime(name[:15], "%Y%m%d_%H%M%S")
                items.append({"archivo": name, "fecha": stamp.strftime("%Y-%m-%dT%H:%M:%S"),
                              "tamano": os.path.getsize(full)})
        self.send_json(200, items)

    def restore(self, db, archivo):
        full = os.path.join(data_dir("abs", db), archivo)
        if not FILE_RE.match(archivo) or not os.path.isfile(full):
            return self.send_json(404, {"error": "No existe el backup %s para %s." % (archivo, db)})
        with LOCK:
            recovery = take_backup(db, "_recuperacion")
            recreate_database(db, db)
            load_database(db, full)
        self.send_json(200, {"estado": "COMPLETED", "archivo": archivo, "recuperacion": recovery})

    def diagnostic_create(self, req):
        user = login_user(str(req.get("Token") or ""))
        if not user:
            return self.send_json(401, {"error": "Token de acceso no válido o vencido."})
        company = str(req.get("Company") or "")
        rows = sql("SELECT c.id FROM nm_admin.nm_companies c JOIN information_schema.SCHEMATA s "
                   "ON s.SCHEMA_NAME=c.db_name WHERE c.db_name=%s AND c.active=1 LIMIT 1", company) \
            if DB_RE.match(company) else []
        if not rows:
            return self.send_json(404, {"error": "La compañía %s no existe o no está activa." % company})
        name = "aimdiag_%s_%s_%d" % (secrets.token_hex(8), rows[0][0], int(time.time()))
        folder = data_dir("abs-diagnostic")
        dump = os.path.join(folder, name + ".sql")
        with LOCK:
            dump_database(company, dump)
            recreate_database(name, company)
            try:
                load_database(name, dump)
            except Exception:
                sql("DROP DATABASE IF EXISTS `" + name + "`")
                raise
            finally:
                os.remove(dump)
            sql("INSERT INTO nm_admin.nm_support_diagnostics (diagnostic_db, source_db, support_user) VALUES (%s,%s,%s)",
                name, company, user[1])
        self.send_json(200, {"database": name, "source": company})

    def diagnostic_delete(self, req):
        user = login_user(str(req.get("Token") or ""))
        if not user:
            return self.send_json(401, {"error": "Token de acceso no válido o vencido."})
        name = str(req.get("Company") or "")
        rows = sql("SELECT id FROM nm_admin.nm_support_diagnostics WHERE diagnostic_db=%s AND support_user=%s",
                   name, user[1]) if DIAG_RE.match(name) else []
        if not rows:
            return self.send_json(404, {"error": "La copia de diagnóstico %s no existe o no es suya." % name})
        with LOCK:
            sql("DROP DATABASE IF EXISTS `" + name + "`")
            sql("DELETE FROM nm_admin.nm_support_diagnostics WHERE diagnostic_db=%s AND support_user=%s", name, user[1])
        self.send_json(200, {"deleted": name})


if __name__ == "__main__":
    if len(sys.argv) == 3 and sys.argv[1] == "backup":
        if not DB_RE.match(sys.argv[2]):
            sys.exit("nombre de base de datos no válido")
        print(os.path.join(data_dir("abs", sys.argv[2]), take_backup(sys.argv[2])))
    else:
        serve(Handler, 8703)
