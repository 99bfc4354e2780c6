#!/bin/bash
# Starts quadeNia here: PostgreSQL (data kept in $QUADENIA_DATOS, loaded from db/ the first time),
# the SQL Server stand-in on 127.0.0.1:1433, then the program under Mono.
set -e
cd "$(dirname "$0")"
command -v mono >/dev/null && ls /usr/lib/postgresql/*/bin/initdb >/dev/null 2>&1 || {
    apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete postgresql >/dev/null; }
PGBIN=$(ls -d /usr/lib/postgresql/*/bin | tail -1)
DATOS=${QUADENIA_DATOS:-/var/tmp/quadenia-pg}
export PGHOST=127.0.0.1 PGPORT=${PGPUERTO:-5433} PGUSER=postgres
if [ ! -d "$DATOS" ]; then
    mkdir -p "$DATOS" && chown postgres "$DATOS"
    runuser -u postgres -- "$PGBIN/initdb" -D "$DATOS" -U postgres --auth=trust >/dev/null
    NUEVA=1
fi
runuser -u postgres -- "$PGBIN/pg_ctl" -D "$DATOS" -o "-p $PGPORT -k /tmp -c listen_addresses=127.0.0.1" -w start >/dev/null || true
[ -n "$NUEVA" ] && db/cargar.sh quadenia
dotnet build -v q -nologo stubs/SqlServer -o /tmp/quadenia-standin >/dev/null
dotnet build -v q -nologo src/quadeNia.vbproj -o /tmp/quadenia >/dev/null
# Here the report templates are the ones shipped with the build.
sed -i "s#https://[a-z.]*/Plantillas_Rpt/#/tmp/quadenia/Plantillas/#" /tmp/quadenia/quadeNia.exe.config
mkdir -p /tmp/quadenia-correo
dotnet /tmp/quadenia-standin/SqlServerStandIn.dll 1433 "Host=127.0.0.1;Port=$PGPORT;Username=postgres;Database=quadenia" &
STANDIN=$!
trap 'kill $STANDIN' EXIT
for i in $(seq 50); do (echo >/dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done
MONO_IOMAP=all mono /tmp/quadenia/quadeNia.exe
