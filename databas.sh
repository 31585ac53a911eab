#!/usr/bin/env bash
# Startar VCAL:s lokala MariaDB-server (data i .databas/, port 3307) när ingen körs,
# och läser in src/Databas.sql första gången.
cd "$(dirname "$0")"
DATA="$PWD/.databas"
if mariadb-admin --socket="$DATA/mysqld.sock" ping >/dev/null 2>&1; then
    exit 0
fi
NY=0
if [ ! -d "$DATA/mysql" ]; then
    mkdir -p "$DATA"
    mariadb-install-db --datadir="$DATA" --user="$(id -un)" --auth-root-authentication-method=socket >/dev/null || exit 1
    NY=1
fi
mariadbd --no-defaults --datadir="$DATA" --socket="$DATA/mysqld.sock" --port=3307 \
    --bind-address=127.0.0.1 --skip-name-resolve --user="$(id -un)" \
    --pid-file="$DATA/mysqld.pid" --log-error="$DATA/fel.log" >/dev/null 2>&1 &
for i in $(seq 60); do
    mariadb-admin --socket="$DATA/mysqld.sock" ping >/dev/null 2>&1 && break
    sleep 1
done
if [ $NY = 1 ]; then
    mariadb --socket="$DATA/mysqld.sock" -uroot < src/Databas.sql || exit 1
fi
mariadb-admin --socket="$DATA/mysqld.sock" ping >/dev/null
