#!/usr/bin/env bash
# Starts a MariaDB server for TalnoDor / CyvoBex on 127.0.0.1:3306 and loads db/talnodor.sql
# into it (database `dbase`, user `talnodor` without password, admin/admin in Users).
#
# Run as root on Debian with mariadb-server installed. Needs no systemd: mariadbd is started
# directly, in the background, with its own data directory. Safe to run again: when a server
# already answers on 127.0.0.1:3306 it only reloads talnodor.sql, which drops and recreates
# `dbase`, so every run starts from a clean database.
#
# Environment (all optional):
#   TALNODOR_DB_DIR   data/run directory (default /var/lib/talnodor-db)
#   TALNODOR_DB_WAIT  seconds to wait for mariadbd to be installed and to answer (default 120)
set -euo pipefail

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
SQL="$HERE/talnodor.sql"
BASE="${TALNODOR_DB_DIR:-/var/lib/talnodor-db}"
DATADIR="$BASE/data"
RUNDIR="$BASE/run"
SOCKET="$RUNDIR/mysqld.sock"
PIDFILE="$RUNDIR/mysqld.pid"
LOG="$BASE/mariadbd.log"
PORT=3306
HOST=127.0.0.1
WAIT="${TALNODOR_DB_WAIT:-120}"

say() { echo "start.sh: $*" >&2; }
die() { say "error: $*"; exit 1; }

[ "$(id -u)" -eq 0 ] || die "run as root"
[ -r "$SQL" ] || die "missing $SQL"

# mariadb-server may still be being installed: wait for the server binary and the client tools.
find_bin() { for b in "$@"; do command -v "$b" 2>/dev/null && return 0; [ -x "/usr/sbin/$b" ] && { echo "/usr/sbin/$b"; return 0; }; done; return 1; }
waited=0
until MARIADBD="$(find_bin mariadbd mysqld)" && CLIENT="$(find_bin mariadb mysql)" \
      && ADMIN="$(find_bin mariadb-admin mysqladmin)" && INSTALLDB="$(find_bin mariadb-install-db mysql_install_db)"; do
  [ "$waited" -ge "$WAIT" ] && die "mariadbd / mariadb client not found (apt-get install mariadb-server)"
  [ "$waited" -eq 0 ] && say "waiting for mariadb-server to be installed..."
  sleep 2; waited=$((waited + 2))
done

# True when a MySQL/MariaDB server replies on HOST:PORT. A refusal for lack of an account
# (errors 1130 / 1045) is still a reply.
answering() {
  local out
  out="$("$ADMIN" --no-defaults --protocol=tcp -h "$HOST" -P "$PORT" --connect-timeout=2 ping 2>&1)" && return 0
  case "$out" in *"is not allowed to connect"*|*"Access denied"*) return 0 ;; esac
  return 1
}

# Runs the mariadb client as an administrator of whichever server answers: ours through its
# socket (root is authenticated by unix_socket), else Debian's default socket, else TCP.
admin_client() {
  local s
  for s in "$SOCKET" /run/mysqld/mysqld.sock; do
    if [ -S "$s" ] && "$CLIENT" --no-defaults -S "$s" -u root -e 'SELECT 1' >/dev/null 2>&1; then
      "$CLIENT" --no-defaults -S "$s" -u root "$@"; return
    fi
  done
  "$CLIENT" --no-defaults --protocol=tcp -h "$HOST" -P "$PORT" -u root "$@"
}

if answering; then
  say "a server already answers on $HOST:$PORT; reloading $SQL"
else
  if [ -d "$DATADIR/mysql" ]; then
    :  # initialised by an earlier run
  else
    say "initialising $DATADIR"
    rm -rf "$DATADIR"
    mkdir -p "$DATADIR"
  fi
  mkdir -p "$RUNDIR"
  # Run as the mysql account when it exists (the Debian package creates it), else as root.
  if id mysql >/dev/null 2>&1; then RUNUSER=mysql; else RUNUSER=root; fi
  chown -R "$RUNUSER": "$BASE"
  if [ ! -d "$DATADIR/mysql" ]; then
    # lower_case_table_names must be given when the data directory is created.
    "$INSTALLDB" --no-defaults --user="$RUNUSER" --datadir="$DATADIR" \
        --lower-case-table-names=1 --auth-root-authentication-method=socket \
        --skip-test-db >"$BASE/install-db.log" 2>&1 \
      || { cat "$BASE/install-db.log" >&2; die "mariadb-install-db failed"; }
  fi
  rm -f "$SOCKET" "$PIDFILE"
  # setsid + nohup: the server outlives this script and its terminal.
  setsid nohup "$MARIADBD" --no-defaults --user="$RUNUSER" \
      --datadir="$DATADIR" --socket="$SOCKET" --pid-file="$PIDFILE" \
      --port="$PORT" --bind-address="$HOST" --skip-name-resolve \
      --lower-case-table-names=1 --sql-mode=NO_ENGINE_SUBSTITUTION \
      --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci \
      --log-error="$LOG" </dev/null >/dev/null 2>&1 &
  waited=0
  until answering; do
    if [ "$waited" -ge $((WAIT * 2)) ]; then
      tail -n 30 "$LOG" >&2 2>/dev/null || true
      die "mariadbd did not answer on $HOST:$PORT (log: $LOG)"
    fi
    sleep 0.5; waited=$((waited + 1))
  done
fi

# Someone else's server may run with other settings; the programs need these two.
settings="$(admin_client -N -B -e 'SELECT @@lower_case_table_names, @@GLOBAL.sql_mode')" \
  || die "cannot log in as root to the server on $HOST:$PORT"
lctn="${settings%%$'\t'*}"; mode="${settings#*$'\t'}"
case ",$mode," in
  *,STRICT_TRANS_TABLES,*|*,STRICT_ALL_TABLES,*)
    say "server sql_mode is strict ($mode); setting it to NO_ENGINE_SUBSTITUTION until restart"
    admin_client -e "SET GLOBAL sql_mode='NO_ENGINE_SUBSTITUTION'" ;;
esac
[ "$lctn" = 1 ] || say "warning: server has lower_case_table_names=$lctn; the programs need 1"

admin_client <"$SQL" || die "loading $SQL failed"

"$CLIENT" --no-defaults --protocol=tcp -h "$HOST" -P "$PORT" -u talnodor dbase -e 'SELECT 1' >/dev/null \
  || die "user talnodor cannot log in"
echo "TalnoDor database ready: server=$HOST;user id=talnodor;port=$PORT;database=dbase (admin/admin)"
