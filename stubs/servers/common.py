# Shared pieces of the local stand-ins for the program's outside servers (see start.sh): a JSON
# HTTP handler bound to 127.0.0.1, the folder where each stand-in keeps what it receives, and
# queries against the local MariaDB through the mysql client (values go in as hex literals, so
# none is spliced into the SQL text).
import hashlib
import json
import os
import subprocess
import sys
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer

HERE = os.path.dirname(os.path.abspath(__file__))
DATA = os.environ.get("ZENVANOR_SERVERS_DATA", os.path.join(HERE, "data"))

DB_HOST = os.environ.get("ZENVANOR_DB_HOST", "127.0.0.1")
DB_PORT = os.environ.get("ZENVANOR_DB_PORT", "3306")
DB_USER = os.environ.get("ZENVANOR_DB_USER", "nm27")
DB_PASSWORD = os.environ.get("ZENVANOR_DB_PASSWORD", "nm27local")

SMTP_HOST = os.environ.get("ZENVANOR_SMTP_HOST", "127.0.0.1")
SMTP_PORT = int(os.environ.get("ZENVANOR_SMTP_PORT", "8725"))


def data_dir(*parts):
    path = os.path.join(DATA, *parts)
    os.makedirs(path, exist_ok=True)
    return path


def sha256_hex(text):
    # The program stores BitConverter.ToString(SHA256(UTF8(token))) without dashes: upper-case hex.
    return hashlib.sha256(text.encode("utf-8")).hexdigest().upper()


def _db_env():
    env = dict(os.environ)
    env["MYSQL_PWD"] = DB_PASSWORD
    return env


def _db_args(extra=()):
    return ["-h", DB_HOST, "-P", str(DB_PORT), "-u", DB_USER, *extra]


def _literal(value):
    if value is None:
        return "NULL"
    if isinstance(value, bool):
        return "1" if value else "0"
    if isinstance(value, int):
        return str(value)
    return "_utf8mb4 X'" + str(value).encode("utf-8").hex() + "'"


def sql(query, *params):
    """Runs one statement; each %s takes the next value. Returns the rows as lists of strings
    (None for NULL)."""
    pieces = query.split("%s")
    if len(pieces) != len(params) + 1:
        raise ValueError("parameter count")
    text = pieces[0] + "".join(_literal(p) + rest for p, rest in zip(params, pieces[1:]))
    out = subprocess.run(["mysql", *_db_args(["--batch", "--skip-column-names", "--raw",
                                              "--default-character-set=utf8mb4", "-e", text])],
                         env=_db_env(), capture_output=True, check=False)
    if out.returncode != 0:
        raise RuntimeError(out.stderr.decode("utf-8", "replace").strip())
    rows = []
    for line in out.stdout.decode("utf-8").splitlines():
        rows.append([None if v == "NULL" else v for v in line.split("\t")])
    return rows


def dump_database(db_name, target_path):
    """Writes a full mysqldump of db_name to target_path."""
    with open(target_path, "wb") as f:
        out = subprocess.run(["mysqldump", *_db_args(["--single-transaction", "--routines", "--triggers",
                                                      "--default-character-set=utf8mb4", db_name])],
                             env=_db_env(), stdout=f, stderr=subprocess.PIPE, check=False)
    if out.returncode != 0:
        os.remove(target_path)
        raise RuntimeError(out.stderr.decode("utf-8", "replace").strip())


def load_database(db_name, source_path):
    """Runs the statements of a dump file inside db_name."""
    with open(source_path, "rb") as f:
        out = subprocess.run(["mysql", *_db_args(["--default-character-set=utf8mb4", db_name])],
                             env=_db_env(), stdin=f, capture_output=True, check=False)
    if out.returncode != 0:
        raise RuntimeError(out.stderr.decode("utf-8", "replace").strip())


def recreate_database(db_name, like_db):
    """Drops db_name (if there) and creates it again with like_db's character set and collation."""
    rows = sql("SELECT DEFAULT_CHARACTER_SET_NAME, DEFAULT_COLLATION_NAME FROM information_schema.SCHEMATA "
               "WHERE SCHEMA_NAME=%s", like_db)
    charset, collation = rows[0] if rows else ("utf8mb4", "utf8mb4_unicode_ci")
    # Names reaching here were checked against the registry or a fixed pattern; quoted as identifiers.
    ident = "`" + db_name.replace("`", "``") + "`"
    sql("DROP DATABASE IF EXISTS " + ident)
    sql("CREATE DATABASE " + ident + " CHARACTER SET " + charset + " COLLATE " + collation)


def login_user(token):
    """The (tenant_key, username) of a live login token from nm_admin.nm_login_tokens, or None."""
    if not token:
        return None
    rows = sql("SELECT t.tenant_key, t.username FROM nm_admin.nm_login_tokens t "
               "JOIN nm_admin.nm_users u ON u.tenant_key=t.tenant_key AND u.username=t.username "
               "JOIN nm_admin.nm_tenants n ON n.tenant_key=t.tenant_key "
               "WHERE t.token_hash=%s AND t.revoked_at IS NULL "
               "AND (t.expires_at IS NULL OR t.expires_at>UTC_TIMESTAMP()) AND u.active=1 AND n.active=1 LIMIT 1",
               sha256_hex(token))
    return tuple(rows[0]) if rows else None


class JsonHandler(BaseHTTPRequestHandler):
    """Dispatches to do_route(method, path, query) of a subclass."""
    server_version = "ZenvaNorStandIn/1"

    def read_json(self):
        length = int(self.headers.get("Content-Length") or 0)
        raw = self.rfile.read(length) if length else b""
        if not raw:
            return {}
        return json.loads(raw.decode("utf-8-sig"))

    def send_json(self, code, obj):
        self.send_text(code, json.dumps(obj, ensure_ascii=False), "application/json; charset=utf-8")

    def send_text(self, code, text, ctype="text/plain; charset=utf-8"):
        body = text.encode("utf-8")
        self.send_response(code)
        self.send_header("Content-Type", ctype)
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def _dispatch(self, method):
        path, _, query = self.path.partition("?")
        try:
            self.do_route(method, path, query)
        except Exception as ex:  # the caller sees the reason, the log keeps it too
            self.log_error("%s %s failed: %s", method, path, ex)
            self.send_json(500, {"success": False, "error": str(ex), "message": str(ex)})

    def do_GET(self):
        self._dispatch("GET")

    def do_POST(self):
        self._dispatch("POST")

    def do_route(self, method, path, query):
        self.send_json(404, {"error": "not found"})


def serve(handler, default_port):
    port = int(sys.argv[1]) if len(sys.argv) > 1 else default_port
    httpd = ThreadingHTTPServer(("127.0.0.1", port), handler)
    httpd.daemon_threads = True
    print("listening on 127.0.0.1:%d, data in %s" % (port, DATA), flush=True)
    httpd.serve_forever()
