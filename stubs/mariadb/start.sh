#!/usr/bin/env bash
# Stand-in for the hospital's OCS database server and the vendor's common server (made-up data).
# Creates once and starts a private MariaDB (Debian mariadb-server) on 127.0.0.1 port 3108, with its own
# data folder ($JALVENEX_DB_DIR, default /tmp/jalvenex-mariadb) and its socket inside it; nothing listens
# beyond loopback. Then loads schema.sql, seed.sql and lpbase.sql (if present) from this folder.
#
#   start.sh           start if needed, then drop and reload the seed databases (cs2002, jinryo01,
#                      certification, test): every call gives the same fresh state (what tests want).
#   start.sh --keep    start if needed, load only when the databases are missing (keeps what the
#                      program wrote: its own tables in cs2002, changed ltcdrglist rows).
#   stop.sh            stops the server that this script started.
#
# Logins: csuser / the password that Read_Setup names (every database); root from 127.0.0.1 / the password
# that setup rows 085/086 name for ServerConnectMariaDB. The script itself loads as root over the socket.
set -euo pipefail

HERE=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
DIR=${JALVENEX_DB_DIR:-/tmp/jalvenex-mariadb}
PORT=3108
SOCK=$DIR/mariadbd.sock
PIDFILE=$DIR/mariadbd.pid
ERRLOG=$DIR/mariadbd.err
CNF=$DIR/my.cnf

MODE=reset
case "${1:-}" in
    "" | --reset) MODE=reset ;;
    --keep) MODE=keep ;;
    *) echo "usage: $0 [--reset|--keep]" >&2; exit 2 ;;
esac

for tool in mariadbd mariadb mariadb-admin mariadb-install-db; do
    if ! command -v "$tool" >/dev/null 2>&1 && [ ! -x "/usr/sbin/$tool" ]; then
        echo "start.sh: $tool not found (apt-get install mariadb-server mariadb-client)" >&2
        exit 1
    fi
done
MARIADBD=$(command -v mariadbd 2>/dev/null || echo /usr/sbin/mariadbd)

mkdir -p "$DIR/data" "$DIR/tmp"

# One caller at a time, start.sh or stop.sh (tests may call them in parallel). The server is started with
# fd 9 closed, so it never holds this lock.
LOCK=$DIR/startstop.lock
exec 9>"$LOCK"
if ! flock -w 300 9; then
    echo "start.sh: another start.sh or stop.sh has held $LOCK for 5 minutes" >&2
    exit 1
fi

cat >"$CNF" <<EOF
# Written by stubs/mariadb/start.sh: the MariaDB stand-in for the OCS database server and the
# vendor's common server (made-up data).
[mysqld]
user=root
datadir=$DIR/data
tmpdir=$DIR/tmp
socket=$SOCK
pid-file=$PIDFILE
log-error=$ERRLOG
port=$PORT
bind-address=127.0.0.1
skip-name-resolve
skip-ssl
# The program names one table LPILIST, lpilist and LPIList (as on the Windows server).
lower_case_table_names=1
character-set-server=utf8mb4
collation-server=utf8mb4_general_ci
skip-log-bin
innodb_buffer_pool_size=64M
innodb_log_file_size=16M
max_connections=200
EOF

root_sql() {
    mariadb --no-defaults --socket="$SOCK" -uroot --default-character-set=utf8mb4 "$@"
}

alive() {
    [ -S "$SOCK" ] && mariadb-admin --no-defaults --socket="$SOCK" -uroot --connect-timeout=2 ping >/dev/null 2>&1
}

# 1. Create the data folder once.
if [ ! -d "$DIR/data/mysql" ]; then
    echo "start.sh: creating the MariaDB data folder in $DIR/data"
    if ! mariadb-install-db --defaults-file="$CNF" --user=root --skip-test-db \
            --auth-root-authentication-method=socket --skip-name-resolve >"$DIR/install.log" 2>&1; then
        cat "$DIR/install.log" >&2
        echo "start.sh: mariadb-install-db failed" >&2
        exit 1
    fi
fi

# The pid file may be left from another machine or boot, its pid now another process: only a mariadbd
# started with this folder's my.cnf counts.
ours() {
    [ -f "$PIDFILE" ] && tr '\0' ' ' 2>/dev/null <"/proc/$(cat "$PIDFILE")/cmdline" | grep -qF -- "--defaults-file=$CNF"
}

# 2. Start the server unless it already answers.
if ! alive; then
    if ours; then
        echo "start.sh: a server (pid $(cat "$PIDFILE")) holds $DIR but does not answer; run stop.sh" >&2
        exit 1
    fi
    rm -f "$PIDFILE" "$SOCK"
    : >>"$ERRLOG"
    setsid "$MARIADBD" --defaults-file="$CNF" </dev/null >>"$DIR/mariadbd.out" 2>&1 9>&- &
    started=$!
    for _ in $(seq 1 120); do
        alive && break
        if ! kill -0 "$started" 2>/dev/null; then
            tail -n 30 "$ERRLOG" >&2 || true
            echo "start.sh: mariadbd stopped while starting (port $PORT in use?)" >&2
            exit 1
        fi
        sleep 0.5
    done
    if ! alive; then
        tail -n 30 "$ERRLOG" >&2 || true
        echo "start.sh: mariadbd did not answer within 60 s" >&2
        exit 1
    fi
fi

# 3. Load the schema and the seed data.
need_load=yes
if [ "$MODE" = keep ]; then
    have=$(root_sql -N -B -e "SELECT COUNT(*) FROM information_schema.tables
        WHERE (table_schema = 'cs2002' AND table_name IN ('ltcdrglist', 'setup'))
           OR (table_schema = 'jinryo01' AND table_name LIKE 'js%')
           OR (table_schema = 'test' AND table_name = 'lpbase')")
    have_cert=$(root_sql -N -B -e "SELECT COUNT(*) FROM information_schema.schemata WHERE schema_name = 'certification'")
    if [ "$have" -ge 4 ] && [ "$have_cert" -ge 1 ]; then
        need_load=no
    fi
fi

if [ ! -e "$HERE/lpbase.sql" ]; then
    # Placeholder only: the rules of test.LPBASE are written by the analysis work (never overwritten here).
    printf '%s\n' "-- Stand-in for the vendor's common server (made-up data): the rule rows of test.LPBASE." \
        "-- Placeholder written by start.sh; no rules yet." >"$HERE/lpbase.sql"
fi

if [ "$need_load" = yes ]; then
    for f in schema.sql seed.sql lpbase.sql; do
        if ! root_sql <"$HERE/$f"; then
            echo "start.sh: loading $f failed" >&2
            exit 1
        fi
    done
    echo "start.sh: loaded schema.sql, seed.sql, lpbase.sql"
else
    echo "start.sh: databases in place, nothing loaded (--keep)"
fi

echo "start.sh: MariaDB stand-in ready on 127.0.0.1:$PORT (data $DIR, pid $(cat "$PIDFILE" 2>/dev/null || echo '?'))"
