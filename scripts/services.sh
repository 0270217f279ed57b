#!/usr/bin/env bash
# Starts and stops the services the program needs on this machine: a private PostgreSQL 15
# cluster under .pgdata/ of this checkout and the SQL Server stand-in (stubs/SqlServer) on
# 127.0.0.1:1433, which hands the program's SQL to that cluster.
#   scripts/services.sh start [--fresh]   (--fresh drops the company databases first)
#   scripts/services.sh stop
set -euo pipefail

root="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
data="$root/.pgdata"
# The server runs as user postgres; when that user cannot reach the checkout (a private home
# folder), its files go to a folder under /tmp named after the checkout instead.
pgdir="$data"
if [ "$(id -u)" = 0 ] && ! runuser -u postgres -- test -x "$root"; then
    pgdir="/tmp/valnefen-pg-$(printf %s "$root" | md5sum | cut -c1-12)"
fi
cluster="$pgdir/cluster"
run="$pgdir/run"
pgbin=/usr/lib/postgresql/15/bin
pgport=${VALNEFEN_PGPORT:-5433}
sqlport=${VALNEFEN_SQLPORT:-1433}
export VALNEFEN_PG="Host=$run;Port=$pgport;Username=postgres"

as_postgres() {
    if [ "$(id -u)" = 0 ]; then (cd / && runuser -u postgres -- "$@"); else "$@"; fi
}

stop_standin() {
    if [ -f "$data/sqlserver.pid" ]; then
        local pid
        pid="$(cat "$data/sqlserver.pid")"
        kill "$pid" 2>/dev/null || true
        while kill -0 "$pid" 2>/dev/null; do sleep 0.1; done
        rm -f "$data/sqlserver.pid"
    fi
}

start() {
    mkdir -p "$data" "$pgdir" "$run" "$cluster"
    if [ "$(id -u)" = 0 ]; then chown -R postgres: "$pgdir"; fi
    if [ ! -f "$cluster/PG_VERSION" ]; then
        as_postgres "$pgbin/initdb" -D "$cluster" -U postgres --auth=trust -E UTF8 --locale=C.UTF-8 >"$pgdir/initdb.log"
    fi
    if ! as_postgres "$pgbin/pg_ctl" -D "$cluster" status >/dev/null 2>&1; then
        as_postgres "$pgbin/pg_ctl" -D "$cluster" -l "$pgdir/postgres.log" -w -s \
            -o "-c listen_addresses='' -c port=$pgport -c unix_socket_directories='$run'" start
    fi
    head -1 "$cluster/postmaster.pid" >"$data/postgres.pid"

    stop_standin
    if [ "${1:-}" = "--fresh" ]; then
        for db in $(as_postgres "$pgbin/psql" -h "$run" -p "$pgport" -U postgres -d postgres -Atc \
                "SELECT datname FROM pg_database WHERE datname NOT IN ('postgres','template0','template1')"); do
            as_postgres "$pgbin/psql" -h "$run" -p "$pgport" -U postgres -d postgres -qc \
                "DROP DATABASE \"$db\" WITH (FORCE)"
        done
    fi

    dotnet build "$root/stubs/SqlServer/SqlServer.vbproj" -c Release -nologo -v q >"$data/build.log" 2>&1 \
        || { cat "$data/build.log"; exit 1; }
    nohup dotnet "$root/stubs/SqlServer/bin/Release/net10.0/SqlServer.dll" "$sqlport" "$root/src/Sql/schema.sql" \
        >"$data/sqlserver.log" 2>&1 &
    echo $! >"$data/sqlserver.pid"
    for _ in $(seq 1 100); do
        if (exec 3<>"/dev/tcp/127.0.0.1/$sqlport") 2>/dev/null; then return 0; fi
        sleep 0.2
    done
    echo "SQL Server stand-in did not start; see $data/sqlserver.log" >&2
    cat "$data/sqlserver.log" >&2
    exit 1
}

stop() {
    stop_standin
    if [ -f "$cluster/PG_VERSION" ]; then
        as_postgres "$pgbin/pg_ctl" -D "$cluster" -m fast -w -s stop 2>/dev/null || true
    fi
    rm -f "$data/postgres.pid"
}

case "${1:-}" in
    start) start "${2:-}" ;;
    stop) stop ;;
    *) echo "usage: $0 start [--fresh] | stop" >&2; exit 2 ;;
esac
