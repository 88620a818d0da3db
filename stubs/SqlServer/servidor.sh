#!/usr/bin/env bash
# Starts PostgreSQL 15 (data in /tmp/novaclinic-pg, port 54329) and the SQL Server stand-in (TDS on
# 127.0.0.1:14333); on first run loads every db/*.sql of the repository.
# Usage: servidor.sh [stop|reset]
set -e
DIR="$(cd "$(dirname "$0")" && pwd)"
RAIZ="$(cd "$DIR/../.." && pwd)"
PGBIN=/usr/lib/postgresql/15/bin
PGDATA=/tmp/novaclinic-pg
PGPUERTO=54329
PUERTO=14333
PIDFILE=/tmp/novaclinic-sqlserver.pid
DLL="$DIR/bin/Release/net10.0/SqlServer.dll"
export NOVACLINIC_PG="Host=127.0.0.1;Port=$PGPUERTO;Username=postgres;Database=novaclinic"

pg() { if [ "$(id -u)" = 0 ]; then runuser -u postgres -- "$@"; else "$@"; fi; }
escucha() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
parar_sqlserver() {
    if [ -f "$PIDFILE" ] && grep -qs SqlServer "/proc/$(cat "$PIDFILE")/cmdline"; then kill "$(cat "$PIDFILE")"; fi
    rm -f "$PIDFILE"
    for _ in $(seq 50); do escucha $PUERTO || break; sleep 0.1; done
}

case "$1" in
stop)
    parar_sqlserver
    [ ! -f "$PGDATA/postmaster.pid" ] || pg "$PGBIN/pg_ctl" -D "$PGDATA" -m fast -w stop
    exit 0 ;;
reset)
    parar_sqlserver
    rm -f "$PGDATA/novaclinic_cargado" ;;
esac

# 1) PostgreSQL
if [ ! -f "$PGDATA/PG_VERSION" ]; then
    mkdir -p "$PGDATA"
    [ "$(id -u)" != 0 ] || chown postgres: "$PGDATA"
    pg "$PGBIN/initdb" -D "$PGDATA" -U postgres --auth=trust -E UTF8 --locale=C.UTF-8 >/dev/null
fi
if ! escucha $PGPUERTO; then
    pg "$PGBIN/pg_ctl" -D "$PGDATA" -l "$PGDATA/log.txt" -w \
        -o "-p $PGPUERTO -k $PGDATA -c listen_addresses=127.0.0.1 -c max_connections=300" start >/dev/null
fi

# 2) the stand-in
if [ ! -f "$DLL" ] || [ -n "$(find "$DIR" -maxdepth 1 -name '*.vb' -newer "$DLL" -o -name '*.sql' -newer "$DLL" | head -1)" ]; then
    dotnet build "$DIR/SqlServer.vbproj" -c Release -nologo -v q >/dev/null
fi
if [ ! -f "$PGDATA/novaclinic_cargado" ]; then
    dotnet "$DLL" --reset
    [ ! -d "$RAIZ/db" ] || dotnet "$DLL" --load-dir "$RAIZ/db" || echo "servidor.sh: some db/ batches failed (above)" >&2
    touch "$PGDATA/novaclinic_cargado"
fi
if ! escucha $PUERTO; then
    nohup dotnet "$DLL" --port $PUERTO >/tmp/novaclinic-sqlserver.log 2>&1 &
    echo $! >"$PIDFILE"
    for _ in $(seq 100); do escucha $PUERTO && break; sleep 0.1; done
    escucha $PUERTO || { echo "SqlServer did not start, see /tmp/novaclinic-sqlserver.log" >&2; exit 1; }
fi
