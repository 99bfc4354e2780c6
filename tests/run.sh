#!/bin/bash
# Builds quadeNia and its tests, starts PostgreSQL and the SQL Server stand-in on this machine,
# loads db/ and tests/data/ into a fresh database, runs the tests under Mono and Xvfb, and stops
# what it started. Ends with "N passed, N failed".
set -e
cd "$(dirname "$0")/.."
RAIZ=$PWD
need=""
command -v mono >/dev/null || need="$need mono-complete"
command -v Xvfb >/dev/null || need="$need xvfb"
ls /usr/lib/postgresql/*/bin/initdb >/dev/null 2>&1 || need="$need postgresql"
if [ -n "$need" ]; then
    apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
PGBIN=$(ls -d /usr/lib/postgresql/*/bin | tail -1)
PGPUERTO=${PGPUERTO:-5433}
SQLPUERTO=${SQLPUERTO:-1433}
TRABAJO=$(mktemp -d /tmp/quadenia-pruebas.XXXXXX)
chmod 755 "$TRABAJO"

parar() {
    [ -n "$STANDIN" ] && kill "$STANDIN" 2>/dev/null || true
    [ -n "$XVFB" ] && kill "$XVFB" 2>/dev/null || true
    runuser -u postgres -- "$PGBIN/pg_ctl" -D "$TRABAJO/pg" -m fast stop >/dev/null 2>&1 || true
}
trap parar EXIT

flock -o /tmp/build.lock dotnet build -v q -nologo stubs/SqlServer -o "$TRABAJO/standin" >/dev/null
flock -o /tmp/build.lock dotnet build -v q -nologo tests/quadeNia.Tests.vbproj -o "$TRABAJO/pruebas" | grep -E ": error " && exit 1

mkdir "$TRABAJO/pg" && chown postgres "$TRABAJO/pg"
runuser -u postgres -- "$PGBIN/initdb" -D "$TRABAJO/pg" -U postgres --auth=trust >/dev/null
runuser -u postgres -- "$PGBIN/pg_ctl" -D "$TRABAJO/pg" -o "-p $PGPUERTO -k $TRABAJO/pg -c listen_addresses=127.0.0.1" -w start >/dev/null
export PGHOST=127.0.0.1 PGPORT=$PGPUERTO PGUSER=postgres
db/cargar.sh quadenia
for f in tests/data/[0-9]*.sql; do psql -q -v ON_ERROR_STOP=1 -d quadenia -f "$f" >/dev/null; done

dotnet "$TRABAJO/standin/SqlServerStandIn.dll" "$SQLPUERTO" "Host=127.0.0.1;Port=$PGPUERTO;Username=postgres;Database=quadenia" >"$TRABAJO/standin.log" 2>&1 &
STANDIN=$!
for i in $(seq 50); do (echo >/dev/tcp/127.0.0.1/$SQLPUERTO) 2>/dev/null && break; sleep 0.2; done

# The tests run in the runner's own process (-noappdomain), so the program's settings come from the
# runner's config file: this run's stand-in and the templates shipped with the build.
XUNIT=$(ls -d ~root/.nuget/packages/xunit.runner.console/2.9.3/tools/net472 2>/dev/null || ls -d "$NUGET_PACKAGES"/xunit.runner.console/2.9.3/tools/net472)
cp -r "$XUNIT" "$TRABAJO/xunit"
sed -e "s#127.0.0.1,1433#127.0.0.1,$SQLPUERTO#" \
    -e "s#https://[a-z.]*/Plantillas_Rpt/#$TRABAJO/pruebas/Plantillas/#" src/App.config >"$TRABAJO/xunit/xunit.console.exe.config"
export MONO_IOMAP=all HOME="$TRABAJO/home"
mkdir -p "$HOME/Documents" /tmp/quadenia-correo
set +e
# The run's own X server: -displayfd picks a free display and names it once it takes connections.
# A run whose display could not be opened (the server gone) is run once more on a new server.
for intento in 1 2; do
    [ -n "$XVFB" ] && kill "$XVFB" 2>/dev/null
    Xvfb -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp 3>"$TRABAJO/pantalla" 2>>"$TRABAJO/xvfb.log" &
    XVFB=$!
    for i in $(seq 50); do [ -s "$TRABAJO/pantalla" ] && break; sleep 0.2; done
    export DISPLAY=:$(cat "$TRABAJO/pantalla")
    mono "$TRABAJO/xunit/xunit.console.exe" "$TRABAJO/pruebas/quadeNia.Tests.dll" -parallel none -noshadow -noappdomain "$@" | tee "$TRABAJO/salida.txt"
    codigo=${PIPESTATUS[0]}
    grep -q "Could not open display" "$TRABAJO/salida.txt" || break
    echo "The display $DISPLAY could not be opened; Xvfb said:"; tail -5 "$TRABAJO/xvfb.log"
done
total=$(grep -oE "Total: [0-9]+" "$TRABAJO/salida.txt" | tail -1 | grep -oE "[0-9]+")
fallas=$(grep -oE "Failed: [0-9]+" "$TRABAJO/salida.txt" | tail -1 | grep -oE "[0-9]+")
errores=$(grep -oE "Errors: [0-9]+" "$TRABAJO/salida.txt" | tail -1 | grep -oE "[0-9]+")
omitidas=$(grep -oE "Skipped: [0-9]+" "$TRABAJO/salida.txt" | tail -1 | grep -oE "[0-9]+")
total=${total:-0}; fallas=$(( ${fallas:-0} + ${errores:-0} )); omitidas=${omitidas:-0}
echo "$(( total - fallas - omitidas )) passed, $fallas failed"
[ "$codigo" = 0 ] && [ "$total" -gt 0 ]
