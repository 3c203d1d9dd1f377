#!/bin/bash
# Stand-in for SQL Server (see README): starts Debian's MariaDB on 127.0.0.1:3306 with lower_case_table_names=1,
# creates the login of the default connection strings (sa / sa_haslo) and, empty, the databases and tables that the
# program's plain SQL names. A stand-in that already answers is left as it is.
set -e
export PATH="$PATH:/usr/sbin:/sbin"
DATADIR="${SQLSERVER_STANDIN_DIR:-/var/lib/mysql-standin}"
if mariadb-admin --protocol=tcp -h127.0.0.1 -P3306 -usa -psa_haslo ping >/dev/null 2>&1; then
    exit 0
fi
mkdir -p "$DATADIR" /run/mysqld
chown mysql:mysql "$DATADIR" /run/mysqld
if [ ! -d "$DATADIR/mysql" ]; then
    mariadb-install-db --user=mysql --datadir="$DATADIR" --lower-case-table-names=1 >/dev/null
fi
mariadbd --user=mysql --datadir="$DATADIR" --bind-address=127.0.0.1 --port=3306 --lower-case-table-names=1 \
    --socket=/run/mysqld/standin.sock --pid-file=/run/mysqld/standin.pid --log-error="$DATADIR/error.log" >/dev/null 2>&1 &
for i in $(seq 1 60); do
    mariadb-admin --socket=/run/mysqld/standin.sock -uroot ping >/dev/null 2>&1 && break
    sleep 1
done
mariadb --socket=/run/mysqld/standin.sock -uroot < "$(dirname "$0")/sqlserver.sql"
