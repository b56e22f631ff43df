#!/usr/bin/env python3
# Stand-in for the checkout (billing) service of OrdenarComp (setting CheckoutUrl), written from
# what the form sends and reads. It takes orders but never takes a payment: every order stays
# PENDING. Only a test may mark an order paid, by creating the file data/checkout/paid/<ordenId>
# (this service never writes there); the order then reports COMPLETED. Nothing is granted to the
# tenant either way.
#   POST /api/NominasCheckout/CrearSesion  {TokenLogin: login token from nm_login_tokens}
#        -> {token}: a purchase token for one order, valid 15 minutes
#   POST /api/NominasCheckout/CrearOrden   {TokenCompra, Companias, Usuarios, PlanBackup}
#        -> {ordenId, tokenSeguimiento, urlPayPal, total}; the order is kept in data/checkout/orders/
#   POST /api/NominasCheckout/ConsultarEstadoOrden  {TokenSeguimiento, OrdenId} -> {ordenId, estado}
import json
import os
import re
import secrets
import threading
import time
from datetime import datetime
from decimal import Decimal

from common import JsonHandler, data_dir, login_user, serve

LOCK = threading.Lock()
SESSIONS = {}  # purchase token -> (tenant_key, username, expiry)
SESSION_TTL = 15 * 60
COMPANY_PRICES = {0: Decimal("0"), 10: Decimal("35"), 20: Decimal("45"), 40: Decimal("70"), 100: Decimal("99")}
USER_PRICES = {1: Decimal("189"), 2: Decimal("318"), 3: Decimal("417"), 4: Decimal("476")}
USER_EACH = Decimal("99")
PLAN_PRICES = {"BASICO": Decimal("0"), "MEJORADO": Decimal("19.95"), "PREMIUM": Decimal("24.95")}
HEX64 = re.compile(r"^[A-Fa-f0-9]{64}$")


def order_path(order_id):
    return os.path.join(data_dir("checkout", "orders"), "%d.json" % order_id)


def order_total(companias, usuarios, plan):
    if companias not in COMPANY_PRICES:
        raise ValueError("Cantidad de compañías no ofrecida: %s" % companias)
    if plan not in PLAN_PRICES:
        raise ValueError("Plan de backup desconocido: %s" % plan)
    if not 0 <= usuarios <= 100:
        raise ValueError("Cantidad de usuarios no ofrecida: %s" % usuarios)
    users = USER_PRICES.get(usuarios, USER_EACH * usuarios)
    return COMPANY_PRICES[companias] + users + PLAN_PRICES[plan]


class Handler(JsonHandler):
    def do_route(self, method, path, query):
        routes = {"/api/NominasCheckout/CrearSesion": self.create_session,
                  "/api/NominasCheckout/CrearOrden": self.create_order,
                  "/api/NominasCheckout/ConsultarEstadoOrden": self.order_state}
        if method == "POST" and path in routes:
            return routes[path](self.read_json())
        self.send_json(404, {"error": "Ruta desconocida: " + path})

    def create_session(self, req):
        token = str(req.get("TokenLogin") or "")
        user = login_user(token) if HEX64.match(token) else None
        if not user:
            return self.send_json(401, {"error": "Sesión no válida o vencida."})
        purchase = secrets.token_hex(32).upper()
        with LOCK:
            SESSIONS[purchase] = (user[0], user[1], time.time() + SESSION_TTL)
        self.send_json(200, {"token": purchase})

    def create_order(self, req):
        with LOCK:
            session = SESSIONS.pop(str(req.get("TokenCompra") or "").upper(), None)
        if not session or session[2] < time.time():
            return self.send_json(401, {"error": "Token de compra no válido o vencido."})
        try:
            companias, usuarios = int(req.get("Companias") or 0), int(req.get("Usuarios") or 0)
            plan = str(req.get("PlanBackup") or "BASICO")
            total = order_total(companias, usuarios, plan)
        except ValueError as ex:
            return self.send_json(400, {"error": str(ex)})
        if total <= 0:
            return self.send_json(400, {"error": "La orden no tiene nada que pagar."})
        with LOCK:
            order_id = 1 + max([int(n[:-5]) for n in os.listdir(data_dir("checkout", "orders")) if n.endswith(".json")],
                               default=0)
            order = {"ordenId": order_id, "tenant": session[0], "usuario": session[1], "companias": companias,
                     "usuarios": usuarios, "planBackup": plan, "total": str(total),
                     "tokenSeguimiento": secrets.token_hex(32).upper(), "pagoToken": secrets.token_hex(8).upper(),
                     "creada": datetime.now().isoformat(timespec="seconds")}
            with open(order_path(order_id), "w", encoding="utf-8") as f:
                json.dump(order, f, ensure_ascii=False, indent=1)
        self.send_json(200, {"ordenId": order_id, "tokenSeguimiento": order["tokenSeguimiento"], "total": str(total),
                             "urlPayPal": "https://www.sandbox.paypal.com/checkoutnow?token=" + order["pagoToken"]})

    def order_state(self, req):
        try:
            order_id = int(req.get("OrdenId") or 0)
            with open(order_path(order_id), encoding="utf-8") as f:
                order = json.load(f)
        except (ValueError, OSError):
            return self.send_json(404, {"error": "Orden no encontrada."})
        if not secrets.compare_digest(order["tokenSeguimiento"], str(req.get("TokenSeguimiento") or "").upper()):
            return self.send_json(401, {"error": "Token de seguimiento no válido."})
        paid = os.path.exists(os.path.join(data_dir("checkout", "paid"), str(order_id)))
        self.send_json(200, {"ordenId": order_id, "estado": "COMPLETED" if paid else "PENDING"})


if __name__ == "__main__":
    serve(Handler, 8706)
