#!/bin/bash
# Part of the SQL Server stand-in (stubs/SqlServer): starts the MariaDB server that stands behind it
# (127.0.0.1:3306, lower_case_table_names=1) if it is not already answering, then loads db/*.sql in
# file-name order as root. 00_setup.sql drops and recreates the databases, so every run starts clean.
# Run as root on a Debian machine with mariadb-server installed.
set -u

DIR="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
SOCKET=/run/mysqld/mysqld.sock
LOG=/var/log/mysql-dalredex.log

responde() {
    mariadb-admin --protocol=tcp -h 127.0.0.1 -P 3306 -u root ping >/dev/null 2>&1 ||
        mariadb-admin -u root --socket="$SOCKET" ping >/dev/null 2>&1
}

# A data directory that holds upper-case database or table names was not initialised with
# lower_case_table_names=1.
datadir_compativel() {
    local d="$1"
    [ -d "$d/mysql" ] || return 1
    if find "$d" -mindepth 1 -maxdepth 2 \( -type d -o -name '*.frm' \) -name '*[[:upper:]]*' \
         ! -name 'aria_log*' ! -name 'ib*' 2>/dev/null | grep -q .; then
        return 1
    fi
    return 0
}

inicia() {
    local d="$1"
    mariadbd --user=mysql --datadir="$d" --lower-case-table-names=1 \
        --bind-address=127.0.0.1 --port=3306 --socket="$SOCKET" \
        --pid-file=/run/mysqld/mysqld.pid >>"$LOG" 2>&1 </dev/null &
    disown
    for _ in $(seq 1 60); do
        responde && return 0
        sleep 1
    done
    return 1
}

if ! responde; then
    mkdir -p /run/mysqld
    chown mysql:mysql /run/mysqld
    DATADIR=/var/lib/mysql
    if ! datadir_compativel "$DATADIR"; then
        DATADIR=/var/lib/mysql-dalredex
        if [ ! -d "$DATADIR/mysql" ]; then
            mkdir -p "$DATADIR"
            chown mysql:mysql "$DATADIR"
            mariadb-install-db --user=mysql --datadir="$DATADIR" --lower-case-table-names=1 \
                --auth-root-authentication-method=socket >>"$LOG" 2>&1 || {
                echo "mariadb.sh: mariadb-install-db failed (see $LOG)" >&2; exit 1; }
        fi
    fi
    if ! inicia "$DATADIR"; then
        if [ "$DATADIR" = /var/lib/mysql ]; then
            # The Debian data directory would not start with these options: use a fresh one.
            DATADIR=/var/lib/mysql-dalredex
            if [ ! -d "$DATADIR/mysql" ]; then
                mkdir -p "$DATADIR"
                chown mysql:mysql "$DATADIR"
                mariadb-install-db --user=mysql --datadir="$DATADIR" --lower-case-table-names=1 \
                    --auth-root-authentication-method=socket >>"$LOG" 2>&1 || {
                    echo "mariadb.sh: mariadb-install-db failed (see $LOG)" >&2; exit 1; }
            fi
            inicia "$DATADIR" || { echo "mariadb.sh: MariaDB did not start (see $LOG)" >&2; exit 1; }
        else
            echo "mariadb.sh: MariaDB did not start (see $LOG)" >&2
            exit 1
        fi
    fi
fi

LCTN=$(mariadb -u root --socket="$SOCKET" -N -B -e 'SELECT @@lower_case_table_names' 2>/dev/null)
if [ "$LCTN" != "1" ]; then
    echo "mariadb.sh: the running MariaDB has lower_case_table_names=$LCTN (1 is needed)" >&2
    exit 1
fi

for f in "$DIR"/db/*.sql; do
    [ -e "$f" ] || continue
    if ! mariadb -u root --socket="$SOCKET" --default-character-set=utf8mb4 < "$f"; then
        echo "mariadb.sh: error loading $(basename "$f")" >&2
        exit 1
    fi
done
echo "mariadb.sh: databases loaded from $DIR/db"
