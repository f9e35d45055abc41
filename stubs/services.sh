#!/bin/bash
# Stand-in services on this machine: a PostgreSQL cluster on a loopback port standing in for
# the customer's SQL Server, with the schema (src/Schema.sql) and the dialect help
# (stubs/pg_isnull.sql) loaded, and CUPS with a CUPS-PDF queue "PDF" standing in for the office
# printer. Run again, it starts what is not running and leaves the data.
set -e
here=$(cd "$(dirname "$0")" && pwd)
root=$(dirname "$here")
PGPORT=${MITERIO_PGPORT:-54329}
PGDATA=${MITERIO_PGDATA:-/tmp/miterio-pg}
bin=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }

if [ ! -s "$PGDATA/PG_VERSION" ]; then
  mkdir -p "$PGDATA"
  [ "$(id -u)" = 0 ] && chown postgres "$PGDATA"
  as_pg "$bin/initdb" -D "$PGDATA" -U postgres -E UTF8 --locale=C.UTF-8 -A trust >/dev/null
fi
if ! as_pg "$bin/pg_ctl" -D "$PGDATA" status >/dev/null 2>&1; then
  as_pg "$bin/pg_ctl" -D "$PGDATA" -l "$PGDATA/server.log" -w \
    -o "-p $PGPORT -k /tmp -c listen_addresses=localhost" start >/dev/null
fi
psql() { command psql -h localhost -p "$PGPORT" -U postgres -v ON_ERROR_STOP=1 -q "$@"; }
if ! psql -d postgres -tAc "SELECT 1 FROM pg_database WHERE datname='miterio'" | grep -q 1; then
  psql -d postgres -c "CREATE ROLE miterio LOGIN PASSWORD 'miterio'" 2>/dev/null || true
  psql -d postgres -c "CREATE DATABASE miterio OWNER miterio"
  psql -d miterio -U miterio -f "$here/pg_isnull.sql" -f "$root/src/Schema.sql"
fi
if ! pgrep -x cupsd >/dev/null; then /usr/sbin/cupsd; sleep 1; fi
if ! lpstat -p PDF >/dev/null 2>&1; then
  lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
  lpoptions -d PDF >/dev/null
fi
echo "services: CUPS printer PDF"
echo "services: PostgreSQL on localhost:$PGPORT (database miterio)"
