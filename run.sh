#!/usr/bin/env bash
# The README's commands:
#   bash run.sh test            installs what is needed, starts MariaDB, loads the SQL files,
#                               builds both programs and runs all the tests under Xvfb
#   bash run.sh notificaciones  starts Notificaciones (form Mensaje) on $DISPLAY
#   bash run.sh instalador      starts INSTALADOR (form Instalador) on $DISPLAY
set -euo pipefail
cd "$(dirname "$0")"
raiz=$PWD
export MONO_IOMAP=all PATH="$raiz/stubs/bin:$PATH"

instalar() {
    local falta=""
    for paquete in mono-devel xvfb xauth mariadb-server; do
        dpkg -s "$paquete" >/dev/null 2>&1 || falta="$falta $paquete"
    done
    if [ -n "$falta" ]; then
        apt-get update -qq
        DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $falta
    fi
}

base_de_datos() {
    mariadb-admin ping >/dev/null 2>&1 || service mariadb start
    mariadb < 001_Notificaciones/OSRIT.sql
    mariadb < stubs/licencias.sql
}

case "${1:-}" in
test)
    instalar
    base_de_datos
    dotnet build tests/Tests.vbproj
    paquetes=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
    export STUBS_DATA
    STUBS_DATA=$(mktemp -d)
    xvfb-run -a -s "-screen 0 1280x800x24" mono "$paquetes/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
        "$raiz/tests/bin/Debug/net48/Tests.dll" | tee "$STUBS_DATA/xunit.log" || true
    awk '/Total: [0-9]+, Errors:/ { gsub(",", ""); t = $3; e = $5; f = $7; s = $9 }
         END { if (t == "") { print "no test summary from xunit"; exit 1 }
               print t - f - s " passed, " f + e " failed"; exit (f + e > 0) }' "$STUBS_DATA/xunit.log"
    ;;
notificaciones)
    instalar
    base_de_datos
    dotnet build 001_Notificaciones/src/Notificaciones.vbproj
    exec mono "$raiz/001_Notificaciones/src/bin/Debug/net48/Notificaciones.exe"
    ;;
instalador)
    instalar
    dotnet build 002_INSTALADOR/src/INSTALADOR.vbproj
    dotnet build stubs/WScript/WScript.vbproj
    cp stubs/WScript/bin/Debug/net48/WScript.dll 002_INSTALADOR/src/bin/Debug/net48/
    exec mono "$raiz/002_INSTALADOR/src/bin/Debug/net48/INSTALADOR.exe"
    ;;
*)
    echo "usage: bash run.sh test | notificaciones | instalador" >&2
    exit 2
    ;;
esac
