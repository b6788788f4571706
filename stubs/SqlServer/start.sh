#!/bin/bash
# Stand-in for SQL Server speaking TDS over PostgreSQL: starts a private PostgreSQL cluster and the stand-in on 127.0.0.1:1433.
# Env: TDS_PGDATA (default /tmp/syvato-pg), TDS_PG_PORT (5433), TDS_PORT (1433), TDS_PG_DATABASE (syvato),
#      TDS_LOG (default $TDS_PGDATA/../syvato-tds.log), TDS_ARTIFACTS (build output, default /tmp/art-tds-standin).
set -e
HERE="$(cd "$(dirname "$0")" && pwd)"
PGBIN="${PGBIN:-$(ls -d /usr/lib/postgresql/*/bin 2>/dev/null | sort -V | tail -1)}"
PGDATA="${TDS_PGDATA:-/tmp/syvato-pg}"
PGPORT="${TDS_PG_PORT:-5433}"
PORT="${TDS_PORT:-1433}"
PGDB="${TDS_PG_DATABASE:-syvato}"
LOG="${TDS_LOG:-$(dirname "$PGDATA")/syvato-tds.log}"
ART="${TDS_ARTIFACTS:-/tmp/art-tds-standin}"
PIDFILE="$(dirname "$PGDATA")/syvato-tds.pid"

# PostgreSQL refuses to run as root: use the postgres account then.
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }

if [ ! -f "$PGDATA/PG_VERSION" ]; then
  mkdir -p "$PGDATA"
  [ "$(id -u)" = 0 ] && chown postgres "$PGDATA"
  LOCALE_OPTS="--locale=C.UTF-8"
  if as_pg "$PGBIN/initdb" --help | grep -q -- --locale-provider; then LOCALE_OPTS="$LOCALE_OPTS --locale-provider=icu --icu-locale=tr-TR"; fi
  as_pg "$PGBIN/initdb" -D "$PGDATA" -A trust -U postgres -E UTF8 $LOCALE_OPTS >/dev/null
fi
if ! as_pg "$PGBIN/pg_ctl" -D "$PGDATA" status >/dev/null 2>&1; then
  as_pg "$PGBIN/pg_ctl" -D "$PGDATA" -w -l "$PGDATA/postgres.log" \
    -o "-p $PGPORT -c listen_addresses=127.0.0.1 -k $PGDATA -c max_connections=300" start >/dev/null
fi

# build and start the stand-in
dotnet build "$HERE/SqlServer.vbproj" --artifacts-path "$ART" -c Release -v q -nologo >"$ART.build.log" 2>&1 || { cat "$ART.build.log"; exit 1; }
DLL="$(find "$ART/bin" -name SqlServerStandIn.dll | head -1)"
if [ -f "$PIDFILE" ] && kill -0 "$(cat "$PIDFILE")" 2>/dev/null; then kill "$(cat "$PIDFILE")"; sleep 1; fi
TDS_PG="Host=127.0.0.1;Port=$PGPORT;Username=postgres;Database=$PGDB" nohup dotnet "$DLL" "$PORT" >"$LOG" 2>&1 &
echo $! >"$PIDFILE"
for i in $(seq 1 100); do
  if (exec 3<>/dev/tcp/127.0.0.1/"$PORT") 2>/dev/null; then echo "SQL Server stand-in on 127.0.0.1:$PORT (PostgreSQL 127.0.0.1:$PGPORT, data $PGDATA, log $LOG)"; exit 0; fi
  if ! kill -0 "$(cat "$PIDFILE")" 2>/dev/null; then cat "$LOG"; exit 1; fi
  sleep 0.2
done
echo "stand-in did not start listening; see $LOG"; exit 1
