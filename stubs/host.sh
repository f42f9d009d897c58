# Sets up the host stand-in for this shell (sourced by run.sh and test.sh): the host's install
# folder (stubs/host) under its registry value, and PostgreSQL 15 on loopback in .pgdata, which
# is created and loaded from stubs/db and db when it is new. SL_FRESH=1 loads it anew.
top=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
port=${SL_PGPORT:-5433}
bin=/usr/lib/postgresql/15/bin
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }
pg() { psql -X -q -v ON_ERROR_STOP=1 -h localhost -p "$port" -U postgres "$@"; }

export MONO_IOMAP=all
export MONO_REGISTRY_PATH="$top/.registry"
export SL_DB="Host=localhost;Port=$port;Database=collections;Username=postgres"
mkdir -p "$MONO_REGISTRY_PATH/LocalMachine/software/microsoft/dynamicssl"
printf '<values>\n<value name="ParentDirectory"\ntype="string">%s/stubs/host/</value>\n</values>\n' "$top" \
  > "$MONO_REGISTRY_PATH/LocalMachine/software/microsoft/dynamicssl/values.xml"

if [ ! -f "$top/.pgdata/PG_VERSION" ]; then
  mkdir -p "$top/.pgdata"
  if [ "$(id -u)" = 0 ]; then
    chown postgres "$top/.pgdata"
    # The server runs as postgres, which must be able to reach the checkout's folder.
    d=$top; while [ "$d" != / ]; do runuser -u postgres -- test -x "$d" || chmod o+x "$d"; d=$(dirname "$d"); done
  fi
  as_pg "$bin/initdb" -D "$top/.pgdata" -U postgres --auth=trust >/dev/null
fi
as_pg "$bin/pg_ctl" -D "$top/.pgdata" status >/dev/null 2>&1 ||
  as_pg "$bin/pg_ctl" -D "$top/.pgdata" -w -l "$top/.pgdata/log" -o "-p $port -k /tmp -c listen_addresses=localhost" start >/dev/null
[ "${SL_FRESH:-}" = 1 ] && pg -d postgres -c "drop database if exists collections"
if [ -z "$(pg -d postgres -tAc "select 1 from pg_database where datname = 'collections'")" ]; then
  pg -d postgres -c "create database collections"
  # The sample templates' paths start with the host folder (psql variable host).
  for f in stubs/db/host.sql db/schema.sql stubs/db/sample.sql; do pg -d collections -v host="$top/stubs/host/" -f "$top/$f" >/dev/null; done
fi
