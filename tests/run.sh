#!/usr/bin/env bash
# Builds everything and runs all tests against the real PostgreSQL and the stand-in services.
set -euo pipefail
RAIZ="$(cd "$(dirname "$0")/.." && pwd)"
bash "$RAIZ/stubs/db.sh"
dotnet test "$RAIZ/tests/Lanvora.Tests.vbproj" -nologo
