#!/bin/bash
# Oracle stand-in: a private MariaDB server for DalvaTro on 127.0.0.1:3407.
#   stubs/oracle-standin.sh        start the server if it is not running, then recreate the
#                                  database dalvatro (user dalvatro, password dalvatro) and load
#                                  oracle-functions.sql, src/Database/Schema.sql, SampleData.sql
#   stubs/oracle-standin.sh stop   stop the server
# Data, socket and log live in stubs/.mariadb/ (ignored by git).
set -e

STUBS="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
ROOT="$(dirname "$STUBS")"
BASE="$STUBS/.mariadb"
SOCK="$BASE/sock"
PORT=3407

client() { mariadb --no-defaults --socket="$SOCK" -uroot --default-character-set=utf8mb4 "$@"; }
running() { mariadb-admin --no-defaults --socket="$SOCK" -uroot ping >/dev/null 2>&1; }

if [ "$1" = "stop" ]; then
    if running; then
        mariadb-admin --no-defaults --socket="$SOCK" -uroot shutdown
        echo "Oracle stand-in stopped."
    else
        echo "Oracle stand-in is not running."
    fi
    exit 0
fi

RUNAS=()
if [ "$(id -u)" = "0" ]; then RUNAS=(--user=root); fi

if ! running; then
    mkdir -p "$BASE"
    if [ ! -d "$BASE/data/mysql" ]; then
        mariadb-install-db --no-defaults "${RUNAS[@]}" --datadir="$BASE/data" \
            --auth-root-authentication-method=normal --skip-test-db --skip-name-resolve \
            >"$BASE/install.log" 2>&1 || { cat "$BASE/install.log"; exit 1; }
    fi
    nohup mariadbd --no-defaults "${RUNAS[@]}" --datadir="$BASE/data" --socket="$SOCK" \
        --pid-file="$BASE/mariadbd.pid" --log-error="$BASE/mariadbd.log" \
        --skip-networking=0 --bind-address=127.0.0.1 --port=$PORT --skip-name-resolve \
        --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
        --old-mode=NO_NULL_COLLATION_IDS --sql-mode=ORACLE \
        >/dev/null 2>&1 &
    for i in $(seq 1 60); do
        running && break
        if ! kill -0 $! 2>/dev/null || [ "$i" = 60 ]; then
            echo "The Oracle stand-in did not start; end of $BASE/mariadbd.log:" >&2
            tail -n 20 "$BASE/mariadbd.log" >&2
            exit 1
        fi
        sleep 0.5
    done
fi

client <<'SQL'
DROP DATABASE IF EXISTS dalvatro;
CREATE DATABASE dalvatro CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
DROP USER IF EXISTS 'dalvatro'@'127.0.0.1';
CREATE USER 'dalvatro'@'127.0.0.1' IDENTIFIED BY 'dalvatro';
GRANT ALL PRIVILEGES ON dalvatro.* TO 'dalvatro'@'127.0.0.1';
SQL
for f in "$STUBS/oracle-functions.sql" "$ROOT/src/Database/Schema.sql" "$STUBS/SampleData.sql"; do
    if [ -f "$f" ]; then
        client dalvatro <"$f" || { echo "Loading $f failed." >&2; exit 1; }
    fi
done
echo "Oracle stand-in ready: 127.0.0.1:$PORT, database dalvatro, user dalvatro/dalvatro."
