#!/usr/bin/env bash
# Starts the SQL Server stand-in: a private PostgreSQL cluster (under $SQLSTANDIN_DIR, default /tmp/sqlserver-standin)
# holding the databases TWO05 and DYNAMICS made afresh from the SQL files beside this script, and the TDS server in
# front of it on 127.0.0.1,$SQLSTANDIN_PORT (default 14330), login sa / $SQLSTANDIN_PASSWORD. Stop both with stop.sh.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
port="${SQLSTANDIN_PORT:-14330}"
password="${SQLSTANDIN_PASSWORD:-StandIn#2026}"
dir="${SQLSTANDIN_DIR:-/tmp/sqlserver-standin}"
pgbin="${PGBIN:-/usr/lib/postgresql/15/bin}"
[ -x "$pgbin/initdb" ] || pgbin="$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)"

"$here/stop.sh" >/dev/null 2>&1 || true
as_pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }
rm -rf "$dir"
mkdir -p "$dir"
[ "$(id -u)" = 0 ] && chown postgres "$dir"

# PostgreSQL listens on a Unix socket in $dir only; the port number just names the socket.
pgport=55432
as_pg "$pgbin/initdb" -D "$dir/data" -U postgres -A trust -E UTF8 --locale=C >"$dir/initdb.log"
as_pg "$pgbin/pg_ctl" -D "$dir/data" -o "-p $pgport -k $dir -c listen_addresses=''" -l "$dir/postgres.log" -w start >/dev/null
psql=("$pgbin/psql" -h "$dir" -p "$pgport" -U postgres -v ON_ERROR_STOP=1 -q)
"${psql[@]}" -d postgres -c 'CREATE DATABASE two05' -c 'CREATE DATABASE dynamics'
"${psql[@]}" -d two05 -f "$here/compat.sql" -f "$here/TWO05.sql"
"${psql[@]}" -d dynamics -f "$here/compat.sql" -f "$here/DYNAMICS.sql"

dll="$here/bin/Release/net10.0/SqlServerStandIn.dll"
[ -f "$dll" ] || dotnet build "$here/SqlServer.csproj" -c Release -nologo -v q >"$dir/build.log"
nohup dotnet "$dll" --port "$port" --pg "Host=$dir;Port=$pgport;Username=postgres" --user sa --password "$password" \
    --log "$dir/tds.log" >"$dir/tds.out" 2>&1 &
echo $! >"$dir/tds.pid"
for _ in $(seq 1 150); do
    if (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
        echo "SQL Server stand-in listening on 127.0.0.1,$port (log: $dir/tds.log)"
        exit 0
    fi
    kill -0 "$(cat "$dir/tds.pid")" 2>/dev/null || break
    sleep 0.2
done
echo "SQL Server stand-in did not start; see $dir/tds.out" >&2
exit 1
