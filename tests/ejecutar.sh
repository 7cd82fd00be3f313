#!/usr/bin/env bash
# Compila la librería, el ejemplo y las pruebas, y pasa las pruebas con xunit.console bajo Mono
# y Xvfb. Termina con la línea "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build ejemplo/Ejemplo.vbproj -nologo -v q || exit 1
dotnet build tests/DatosdelaEmpresa.Tests.vbproj -nologo -v q || exit 1
cd tests/bin/Debug/net48
salida=$(mktemp)
MONO_IOMAP=all timeout 900 xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe DatosdelaEmpresa.Tests.dll -noshadow 2>&1 | tee "$salida"
codigo=${PIPESTATUS[0]}
linea=$(grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*" "$salida" | tail -1)
rm -f "$salida"
read -r total errores fallos saltadas <<<"$(echo "$linea" | tr -cd '0-9 ' | tr -s ' ')"
if [ -z "$linea" ]; then echo "0 passed, 1 failed"; exit 1; fi
echo "$((total - errores - fallos - saltadas)) passed, $((errores + fallos)) failed"
exit "$codigo"
