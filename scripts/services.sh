#!/usr/bin/env bash
# Sourced by scripts/test.sh and scripts/start.sh: installs what is missing, starts a PostgreSQL cluster in .pgdata
# (git-ignored) and the SQL Server stand-in (stubs/SqlServer) on 127.0.0.1, and stops both on exit.
set -e
TOP=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
PGPORT=${PGPORT:-55432}
SQLPORT=${SQLPORT:-14330}
PGSOCK=/tmp/mivania-pg
export PGPORT SQLPORT

need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
[ -x /usr/lib/postgresql/15/bin/initdb ] || need+=(postgresql-15)
if [ ${#need[@]} -gt 0 ]; then
  SUDO=; [ "$(id -u)" = 0 ] || SUDO=sudo
  $SUDO apt-get update -q && DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -q "${need[@]}"
fi

PGBIN=/usr/lib/postgresql/15/bin
AS=()
mkdir -p "$TOP/.pgdata" "$PGSOCK"
if [ "$(id -u)" = 0 ]; then
  # PostgreSQL refuses to run as root: the cluster belongs to the postgres user, who must be able to reach the folder.
  AS=(runuser -u postgres --)
  chown postgres "$TOP/.pgdata" "$PGSOCK"
  d="$TOP"; while [ "$d" != / ]; do "${AS[@]}" test -x "$d" || chmod o+x "$d"; d=$(dirname "$d"); done
fi
if [ ! -f "$TOP/.pgdata/PG_VERSION" ]; then
  "${AS[@]}" "$PGBIN/initdb" -D "$TOP/.pgdata" -U postgres -A trust -E UTF8 --locale=C.UTF-8 >/dev/null
fi
if ! "${AS[@]}" "$PGBIN/pg_ctl" -D "$TOP/.pgdata" status >/dev/null 2>&1; then
  "${AS[@]}" "$PGBIN/pg_ctl" -D "$TOP/.pgdata" -l "$TOP/.pgdata/log.txt" -w \
    -o "-p $PGPORT -k $PGSOCK -c listen_addresses=''" start >/dev/null
  STARTED_PG=1
fi

dotnet build "$TOP/stubs/SqlServer/SqlServer.vbproj" -c Release -v q -nologo >/dev/null
dotnet "$TOP/stubs/SqlServer/bin/Release/net10.0/SqlServer.dll" --port "$SQLPORT" \
  --pg "Host=$PGSOCK;Port=$PGPORT;Username=postgres;Database=postgres" \
  --database-dir "$TOP/src/Database" > "$TOP/.pgdata/standin.log" 2>&1 &
SQLPID=$!
for i in $(seq 1 100); do
  (echo > /dev/tcp/127.0.0.1/$SQLPORT) 2>/dev/null && break
  kill -0 $SQLPID 2>/dev/null || { cat "$TOP/.pgdata/standin.log"; exit 1; }
  sleep 0.3
done

stop_services() {
  kill $SQLPID 2>/dev/null || true
  if [ -n "${STARTED_PG:-}" ]; then "${AS[@]}" "$PGBIN/pg_ctl" -D "$TOP/.pgdata" -m fast stop >/dev/null || true; fi
}
trap stop_services EXIT
