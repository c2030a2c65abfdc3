#!/usr/bin/env bash
# Stand-in for the SQL Server that holds GestioIncidental: starts a PostgreSQL 15 cluster on
# 127.0.0.1:5433 in the ignored folder .pgdata (or, where the server can't reach the checkout, in
# $TMPDIR), creates the database and loads the T-SQL compatibility script and the schema
# (database/GestioIncidental.sql). Safe to run twice.
set -euo pipefail
ROOT="$(cd "$(dirname "$0")/.." && pwd)"
DATA="$ROOT/.pgdata"
PORT=5433
BIN="$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)"
if [ "$(id -u)" = 0 ]; then as_pg() { runuser -u postgres -- "$@"; }; else as_pg() { "$@"; }; fi
# The server runs as postgres, which may not reach a checkout under a private folder such as /root.
if [ "$(id -u)" = 0 ] && ! as_pg test -x "$ROOT"; then DATA="${TMPDIR:-/tmp}/GestioIncidental-pgdata"; fi

if [ ! -s "$DATA/PG_VERSION" ]; then
    mkdir -p "$DATA"
    [ "$(id -u)" = 0 ] && chown postgres: "$DATA"
    chmod 700 "$DATA"
    as_pg "$BIN/initdb" -D "$DATA" -U postgres -E UTF8 --locale=C --auth=trust >/dev/null
fi
if ! as_pg "$BIN/pg_ctl" -D "$DATA" status >/dev/null 2>&1; then
    as_pg "$BIN/pg_ctl" -D "$DATA" -l "$DATA/server.log" -w \
        -o "-c listen_addresses=127.0.0.1 -p $PORT -c unix_socket_directories=''" start >/dev/null
fi
PSQL=(psql -h 127.0.0.1 -p "$PORT" -U postgres -v ON_ERROR_STOP=1 -q)
if [ -z "$("${PSQL[@]}" -d postgres -tAc "select 1 from pg_database where datname = 'GestioIncidental'")" ]; then
    "${PSQL[@]}" -d postgres -c 'create database "GestioIncidental"'
    "${PSQL[@]}" -d GestioIncidental -f "$ROOT/stubs/compat.sql" -f "$ROOT/database/GestioIncidental.sql"
fi
echo "GestioIncidental ready on 127.0.0.1:$PORT"
