#!/bin/bash
# Stand-in for SQL Server speaking TDS over PostgreSQL: stops the stand-in and its PostgreSQL cluster started by start.sh.
PGBIN="${PGBIN:-$(ls -d /usr/lib/postgresql/*/bin 2>/dev/null | sort -V | tail -1)}"
PGDATA="${TDS_PGDATA:-/tmp/syvato-pg}"
PIDFILE="$(dirname "$PGDATA")/syvato-tds.pid"
if [ -f "$PIDFILE" ]; then kill "$(cat "$PIDFILE")" 2>/dev/null; rm -f "$PIDFILE"; fi
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }
if [ -f "$PGDATA/PG_VERSION" ]; then as_pg "$PGBIN/pg_ctl" -D "$PGDATA" -m fast stop >/dev/null 2>&1 || true; fi
echo "stopped"
