#!/usr/bin/env bash
# Builds and starts the stand-in SOAP services (stubs/Servicios) in the background on 127.0.0.1,
# unless they are already answering. Its certificate is written to stubs/Servicios/run/certificado.pem,
# which the scripts hand to the client processes as SSL_CERT_FILE.
set -euo pipefail
AQUI="$(cd "$(dirname "$0")/Servicios" && pwd)"
PUERTO=8443
if (exec 3<>/dev/tcp/127.0.0.1/$PUERTO) 2>/dev/null; then exit 0; fi
dotnet build "$AQUI/Servicios.vbproj" -v q -nologo -clp:NoSummary >/dev/null || dotnet build "$AQUI/Servicios.vbproj" -v q -nologo
mkdir -p "$AQUI/run" && rm -f "$AQUI/run/certificado.pem"
cd "$AQUI/bin/Debug/net10.0"
setsid nohup dotnet Servicios.dll --Puerto=$PUERTO --CertificadoPem="$AQUI/run/certificado.pem" >"$AQUI/run/servicios.log" 2>&1 < /dev/null &
for _ in $(seq 60); do
    if [ -s "$AQUI/run/certificado.pem" ] && (exec 3<>/dev/tcp/127.0.0.1/$PUERTO) 2>/dev/null; then exit 0; fi
    sleep 0.5
done
echo "The stand-in services did not start; see $AQUI/run/servicios.log" >&2
exit 1
