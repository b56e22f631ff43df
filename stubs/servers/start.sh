#!/bin/sh
# Starts the local stand-ins for the program's outside servers, each in the background on
# 127.0.0.1, and waits until every port answers. Safe to run again: a port already listening is
# left as it is. The program's My.Settings point at these ports by default.
#   8701  files: updates (NM27/version.txt), notices (anuncios/NM27/Aviso.*), rates file
#         (Patches/), served by python3 -m http.server from $DATA/www (a copy of www/)
#   8702  IRS e-file relay            irs_efile.py
#   8703  cloud backups (ABS)         abs_backups.py   (needs MariaDB on 127.0.0.1:3306)
#   8704  password recovery portal    recovery_portal.py
#   8705  licence server (refuses)    licensing.py
#   8706  checkout (orders unpaid)    checkout.py
#   8725  SMTP sink                   smtp_sink.py
# What they receive is kept under $ZENVANOR_SERVERS_DATA (default stubs/servers/data):
# irs/, abs/, recovery/, licensing/, checkout/, mail/, www/; logs and pids in run/.
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
DATA=${ZENVANOR_SERVERS_DATA:-$HERE/data}
export ZENVANOR_SERVERS_DATA="$DATA"
mkdir -p "$DATA/run" "$DATA/www"
# The served files: the shipped layout, without overwriting a newer file a try has published.
cp -RLpu "$HERE/www/." "$DATA/www/"

listening() {
    python3 -c 'import socket,sys; s=socket.socket(); s.settimeout(0.5); sys.exit(s.connect_ex(("127.0.0.1", int(sys.argv[1]))))' "$1"
}

start() { # name port command...
    name=$1; port=$2; shift 2
    listening "$port" && return 0
    (cd "$HERE" && nohup "$@" >>"$DATA/run/$name.log" 2>&1 & echo $! >"$DATA/run/$name.pid")
}

start files     8701 python3 -m http.server --bind 127.0.0.1 --directory "$DATA/www" 8701
start irs       8702 python3 irs_efile.py 8702
start abs       8703 python3 abs_backups.py 8703
start recovery  8704 python3 recovery_portal.py 8704
start licensing 8705 python3 licensing.py 8705
start checkout  8706 python3 checkout.py 8706
start smtp      8725 python3 smtp_sink.py 8725

for port in 8701 8702 8703 8704 8705 8706 8725; do
    i=0
    until listening $port; do
        i=$((i + 1))
        [ $i -gt 50 ] && { echo "stand-in on port $port did not start (see $DATA/run/)" >&2; exit 1; }
        sleep 0.2
    done
done
echo "stand-ins listening on 127.0.0.1: 8701 files, 8702 irs, 8703 abs, 8704 recovery, 8705 licensing, 8706 checkout, 8725 smtp"
