#!/usr/bin/env python3
# Stand-in for the licence server of ValraNoActivateOnline, ValraNoDesactivar and AimActivation's
# daily validation (setting LicenseServerUrl), written from what they send and read. It ALWAYS
# refuses: no licence is issued, activated, validated or released here, so no check is passed.
# Each request is appended to data/licensing/requests.log.
#   POST /api/validate/secureactivationstatus, /api/validate/secureactivate,
#        /api/validate/securevalidation  -> {valid: false, active: false, status: "REFUSED", message}
#   POST /api/deactivate                 -> {status: "REFUSED", message}
import json
import os
import threading
from datetime import datetime

from common import JsonHandler, data_dir, serve

LOCK = threading.Lock()
ACTIONS = {
    "/api/validate/secureactivationstatus": "activar",
    "/api/validate/secureactivate": "activar",
    "/api/validate/securevalidation": "validar",
    "/api/deactivate": "desactivar",
}


class Handler(JsonHandler):
    def do_route(self, method, path, query):
        action = ACTIONS.get(path)
        if method != "POST" or action is None:
            return self.send_json(404, {"valid": False, "active": False, "message": "Ruta desconocida: " + path})
        req = self.read_json()
        key = str(req.get("license_key") or "")
        with LOCK, open(os.path.join(data_dir("licensing"), "requests.log"), "a", encoding="utf-8") as f:
            f.write("%s %s %s\n" % (datetime.now().isoformat(timespec="seconds"), path,
                                    json.dumps({k: v for k, v in req.items() if k != "activation_password"},
                                               ensure_ascii=False)))
        message = "No se puede %s la licencia %s: este servidor local no emite ni valida licencias." % (action, key)
        if path == "/api/deactivate":
            return self.send_json(200, {"status": "REFUSED", "message": message})
        self.send_json(200, {"valid": False, "active": False, "status": "REFUSED", "message": message})


if __name__ == "__main__":
    serve(Handler, 8705)
