#!/usr/bin/env bash
# Compila el programa y sus pruebas y las ejecuta con Mono bajo Xvfb. La ultima linea dice
# "N passed, N failed".
set -e
RAIZ=$(cd "$(dirname "$0")/.." && pwd)
bash "$RAIZ/scripts/entorno.sh"
dotnet build "$RAIZ/tests/SISFINET.Tests.vbproj" -c Release -nologo -v q
PAQUETES=${NUGET_PACKAGES:-$HOME/.nuget/packages}
TRABAJO=$(mktemp -d)
cd "$TRABAJO"
export HOME="$TRABAJO" LANG=es_ES.UTF-8
set +e
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$PAQUETES/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  "$RAIZ/tests/bin/Release/net48/SISFINET.Tests.dll" -noappdomain "$@" 2>&1 | grep -v "Gtk-WARNING\|fallback 'C' locale" | tee salida.txt
set -e
linea=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" salida.txt | tail -1)
total=$(echo "$linea" | sed -E 's/.*Total: ([0-9]+).*/\1/')
errores=$(echo "$linea" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
fallos=$(echo "$linea" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
saltados=$(echo "$linea" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
[ -n "$total" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - fallos - saltados)) passed, $((fallos + errores)) failed"
[ "$((fallos + errores))" = 0 ]
