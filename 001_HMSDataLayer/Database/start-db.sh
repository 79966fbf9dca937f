#!/usr/bin/env bash
# Starts the MariaDB server that holds the HMSIndia database (it stands in for SQL Server) and
# loads HMSIndia.sql afresh. If the server already runs, it is reused and only the schema reloads.
# Settings (they must match the connection strings in the App.config files):
#   HMS_DB_PORT     TCP port on 127.0.0.1        (default 3306)
#   HMS_DB_USER     user the program connects as (default hms)
#   HMS_DB_PASSWORD that user's password         (default hms)
#   HMS_DB_DIR      server files, outside the repository (default /tmp/hms-mariadb)
set -euo pipefail

here="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
port="${HMS_DB_PORT:-3306}"
dbuser="${HMS_DB_USER:-hms}"
dbpass="${HMS_DB_PASSWORD:-hms}"
dir="${HMS_DB_DIR:-/tmp/hms-mariadb}"
sock="$dir/mariadbd.sock"

client() { mariadb --protocol=socket --socket="$sock" --user=root "$@"; }

if ! client -e "SELECT 1" >/dev/null 2>&1; then
    mkdir -p "$dir"
    if [ ! -d "$dir/data/mysql" ]; then
        mariadb-install-db --user=root --datadir="$dir/data" \
            --auth-root-authentication-method=normal --skip-test-db >"$dir/install.log" 2>&1
    fi
    setsid mariadbd --user=root --datadir="$dir/data" --socket="$sock" \
        --bind-address=127.0.0.1 --port="$port" --lower-case-table-names=1 \
        --pid-file="$dir/mariadbd.pid" --log-error="$dir/error.log" \
        </dev/null >/dev/null 2>&1 &
    for _ in $(seq 1 60); do
        client -e "SELECT 1" >/dev/null 2>&1 && break
        sleep 1
    done
    if ! client -e "SELECT 1" >/dev/null 2>&1; then
        echo "MariaDB did not start; see $dir/error.log" >&2
        tail -n 20 "$dir/error.log" >&2 || true
        exit 1
    fi
fi

client <<SQL
DROP DATABASE IF EXISTS HMSIndia;
CREATE DATABASE HMSIndia CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS '$dbuser'@'127.0.0.1' IDENTIFIED BY '$dbpass';
CREATE USER IF NOT EXISTS '$dbuser'@'localhost' IDENTIFIED BY '$dbpass';
ALTER USER '$dbuser'@'127.0.0.1' IDENTIFIED BY '$dbpass';
ALTER USER '$dbuser'@'localhost' IDENTIFIED BY '$dbpass';
GRANT ALL PRIVILEGES ON HMSIndia.* TO '$dbuser'@'127.0.0.1';
GRANT ALL PRIVILEGES ON HMSIndia.* TO '$dbuser'@'localhost';
SQL
client HMSIndia <"$here/HMSIndia.sql"
echo "HMSIndia loaded on 127.0.0.1:$port (user $dbuser)"
