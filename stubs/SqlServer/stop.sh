#!/usr/bin/env bash
# Stops the SQL Server stand-in started by start.sh: the TDS server, then its PostgreSQL cluster.
dir="${SQLSTANDIN_DIR:-/tmp/sqlserver-standin}"
pgbin="${PGBIN:-/usr/lib/postgresql/15/bin}"
[ -x "$pgbin/pg_ctl" ] || pgbin="$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)"
if [ -f "$dir/tds.pid" ]; then
    kill "$(cat "$dir/tds.pid")" 2>/dev/null
    rm -f "$dir/tds.pid"
fi
if [ -f "$dir/data/postmaster.pid" ]; then
    if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$pgbin/pg_ctl" -D "$dir/data" -m fast -w stop >/dev/null
    else "$pgbin/pg_ctl" -D "$dir/data" -m fast -w stop >/dev/null; fi
fi
exit 0
