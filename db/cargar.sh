#!/bin/sh
# Creates an empty database and loads every db/*.sql into it, in name order.
# Usage: db/cargar.sh [database] (psql connection settings from PGHOST, PGPORT, PGUSER).
set -e
DB=${1:-quadenia}
cd "$(dirname "$0")"
dropdb --if-exists "$DB"
createdb "$DB"
for f in [0-9]*.sql; do psql -q -v ON_ERROR_STOP=1 -d "$DB" -f "$f"; done
