#!/bin/sh
# Configures and starts MariaDB on this machine (loopback, port 3306, lower_case_table_names=1),
# creates the program's database user and loads the nm_admin schema. Safe to run again.
# The user, password and port are the ones My.Settings (DbUser, DbPassword, DbPort) name.
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
DB_USER=${ZENVANOR_DB_USER:-nm27}
DB_PASSWORD=${ZENVANOR_DB_PASSWORD:-nm27local}
SOCK=/run/mysqld/mysqld.sock

install -m 644 "$HERE/mariadb.cnf" /etc/mysql/mariadb.conf.d/90-zenvanor.cnf

ping() { mysqladmin --protocol=socket -S "$SOCK" ping >/dev/null 2>&1; }
start() {
    mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld 2>/dev/null || true
    service mariadb start >/dev/null 2>&1 || (mysqld_safe >/dev/null 2>&1 &)
    i=0
    until ping; do
        i=$((i + 1))
        [ $i -gt 60 ] && { echo "MariaDB did not start" >&2; exit 1; }
        sleep 1
    done
}
ping || start
# A server started before the config was installed runs with the old settings: restart it once.
if [ "$(mysql -S "$SOCK" -N -e 'SELECT CONCAT(@@lower_case_table_names, @@sql_mode)')" != "1NO_ENGINE_SUBSTITUTION" ]; then
    mysqladmin -S "$SOCK" shutdown
    i=0; while ping && [ $i -lt 30 ]; do i=$((i + 1)); sleep 1; done
    start
fi

# The program creates and drops one database per company and connects with Database=mysql.
mysql -S "$SOCK" <<SQL
CREATE USER IF NOT EXISTS '$DB_USER'@'localhost' IDENTIFIED BY '$DB_PASSWORD';
CREATE USER IF NOT EXISTS '$DB_USER'@'127.0.0.1' IDENTIFIED BY '$DB_PASSWORD';
ALTER USER '$DB_USER'@'localhost' IDENTIFIED BY '$DB_PASSWORD';
ALTER USER '$DB_USER'@'127.0.0.1' IDENTIFIED BY '$DB_PASSWORD';
GRANT ALL PRIVILEGES ON *.* TO '$DB_USER'@'localhost';
GRANT ALL PRIVILEGES ON *.* TO '$DB_USER'@'127.0.0.1';
FLUSH PRIVILEGES;
SQL

mysql -S "$SOCK" < "$HERE/nm_admin.sql"
echo "MariaDB ready on 127.0.0.1:3306 (user $DB_USER, nm_admin loaded)"
