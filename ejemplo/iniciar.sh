#!/usr/bin/env bash
# Compila el ejemplo, crea una base de datos de ejemplo nueva junto al programa y lo abre.
# Uso: ejemplo/iniciar.sh [IDIOMA]   (por ejemplo ENG; sin pantalla, con xvfb-run)
set -e
cd "$(dirname "$0")/.."
dotnet build ejemplo/Ejemplo.vbproj -v q -nologo
d=ejemplo/bin/Debug/net48
mkdir -p "$d/Deploy/BD" "$d/Imagenes"
rm -f "$d/Deploy/BD/Contabilidad.mdb"
sqlite3 "$d/Deploy/BD/Contabilidad.mdb" < src/BD/Contabilidad.sql
idioma=${1:-ESP}
sqlite3 -cmd ".parameter set @idioma '$idioma'" "$d/Deploy/BD/Contabilidad.mdb" "UPDATE configuracion SET idioma=@idioma"
MONO_IOMAP=all exec mono "$d/Ejemplo.exe" "$idioma"
