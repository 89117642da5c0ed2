#!/usr/bin/env bash
# Compila el programa y sus pruebas y las corre con Mono bajo Xvfb.
# Cierra con la línea "N passed, N failed". CONDO_TEST_DB elige la base de pruebas.
set -e
raiz=$(cd "$(dirname "$0")/.." && pwd)
"$raiz/start.sh" --base
dotnet build "$raiz/tests/Condominios.Tests.vbproj" -nologo -v q -clp:ErrorsOnly
consola=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe
export MONO_IOMAP=all LANG=es_ES.UTF-8
salida=$(mktemp)
set +e
if [ -n "$DISPLAY" ]; then
  mono "$consola" "$raiz/tests/bin/Debug/net48/Condominios.Tests.dll" -noshadow "$@" 2>&1 | tee "$salida"
else
  xvfb-run -a -s "-screen 0 1280x1024x24" mono "$consola" "$raiz/tests/bin/Debug/net48/Condominios.Tests.dll" -noshadow "$@" 2>&1 | tee "$salida"
fi
set -e
linea=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" "$salida" | tail -1)
rm -f "$salida"
total=$(echo "$linea" | sed -E 's/.*Total: ([0-9]+).*/\1/')
errores=$(echo "$linea" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
fallos=$(echo "$linea" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
omitidas=$(echo "$linea" | sed -nE 's/.*Skipped: ([0-9]+).*/\1/p'); omitidas=${omitidas:-0}
if [ -z "$linea" ]; then echo "0 passed, 1 failed"; exit 1; fi
malas=$((errores + fallos))
echo "$((total - fallos - omitidas)) passed, $malas failed"
[ "$malas" = 0 ]
