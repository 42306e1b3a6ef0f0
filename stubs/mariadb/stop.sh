#!/usr/bin/env bash
# Stand-in for the hospital's OCS database server and the vendor's common server (made-up data).
# Stops the private MariaDB that start.sh started in $JALVENEX_DB_DIR (default /tmp/jalvenex-mariadb):
# an orderly shutdown over that folder's socket, or TERM to the pid in its pid file. The data folder
# stays; start.sh reuses it.
set -uo pipefail

DIR=${JALVENEX_DB_DIR:-/tmp/jalvenex-mariadb}
SOCK=$DIR/mariadbd.sock
PIDFILE=$DIR/mariadbd.pid

if [ ! -d "$DIR" ]; then
    echo "stop.sh: no server running from $DIR"
    exit 0
fi

# The same lock as start.sh, so a stop never races a start.
exec 9>"$DIR/startstop.lock"
if ! flock -w 300 9; then
    echo "stop.sh: another start.sh or stop.sh has held $DIR/startstop.lock for 5 minutes" >&2
    exit 1
fi

answers() {
    [ -S "$SOCK" ] && mariadb-admin --no-defaults --socket="$SOCK" -uroot --connect-timeout=2 ping >/dev/null 2>&1
}

# A pid counts only if it is a mariadbd started with this folder's my.cnf (a pid file may be stale).
ours() {
    [ -n "$1" ] && tr '\0' ' ' 2>/dev/null <"/proc/$1/cmdline" | grep -qF -- "--defaults-file=$DIR/my.cnf"
}

pid=""
if [ -f "$PIDFILE" ]; then
    pid=$(cat "$PIDFILE")
    ours "$pid" || pid=""
fi

if [ -z "$pid" ] && answers; then
    # Pid file lost: take the pid of the process listening on our port, if it is our server.
    cand=$(ss -ltnpH "sport = :3108" 2>/dev/null | grep -o 'pid=[0-9]*' | head -n 1 | cut -d= -f2)
    if ours "$cand"; then
        pid=$cand
    fi
fi

if [ -z "$pid" ] && ! answers; then
    rm -f "$PIDFILE"
    echo "stop.sh: no server running from $DIR"
    exit 0
fi

# Orderly shutdown over the socket first; TERM to that pid only if the socket does not take it.
if ! mariadb-admin --no-defaults --socket="$SOCK" -uroot --connect-timeout=5 shutdown >/dev/null 2>&1; then
    [ -n "$pid" ] && kill -TERM "$pid" 2>/dev/null
fi
for _ in $(seq 1 120); do
    if [ -n "$pid" ]; then
        kill -0 "$pid" 2>/dev/null || break
    else
        answers || break
    fi
    sleep 0.5
done
if { [ -n "$pid" ] && kill -0 "$pid" 2>/dev/null; } || { [ -z "$pid" ] && answers; }; then
    echo "stop.sh: the server did not stop within 60 s" >&2
    exit 1
fi
# Remove the pid file only if it still names the server just stopped.
if [ -n "$pid" ] && [ "$(cat "$PIDFILE" 2>/dev/null)" = "$pid" ]; then
    rm -f "$PIDFILE"
fi
echo "stop.sh: MariaDB stand-in stopped${pid:+ (pid $pid)}"
