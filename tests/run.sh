#!/usr/bin/env bash
# Builds everything and runs all tests against the real PostgreSQL and the stand-in services.
set -euo pipefail
RAIZ="$(cd "$(dirname "$0")/.." && pwd)"
bash "$RAIZ/stubs/db.sh"
dotnet build "$RAIZ/tests/Lanvora.Tests.vbproj" -nologo -v q
bash "$RAIZ/stubs/servicios.sh"
SSL_CERT_FILE="$RAIZ/stubs/Servicios/run/certificado.pem" dotnet test "$RAIZ/tests/Lanvora.Tests.vbproj" --no-build -nologo
