#!/usr/bin/env bash
# The start: ejemplo/ejemplo.sh Clase Funcion [argumento | @archivo.json]...
# Starts what the example needs (database, stand-in services), builds it and runs one call.
set -euo pipefail
AQUI="$(cd "$(dirname "$0")" && pwd)"
bash "$AQUI/../stubs/db.sh" >/dev/null
bash "$AQUI/../stubs/servicios.sh"
dotnet build "$AQUI/ejemplo.vbproj" -v q -nologo -clp:NoSummary >/dev/null || dotnet build "$AQUI/ejemplo.vbproj" -v q -nologo
SSL_CERT_FILE="$AQUI/../stubs/Servicios/run/certificado.pem" exec dotnet "$AQUI/bin/Debug/net10.0/ejemplo.dll" "$@"
