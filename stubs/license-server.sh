#!/usr/bin/env bash
# Starts the licence server stand-in (stubs/LicenseServer) in the background on
# https://localhost:PORT/api/v1/ (PORT: the first argument, else 8443), after making its
# certificate and trusting it for Mono. Does nothing more when the port already answers.
set -e
cd "$(dirname "$0")"
PORT=${1:-8443}
CERTS=~/.config/.mono/httplistener
if [ ! -f $CERTS/$PORT.cer ]; then
  mkdir -p $CERTS
  makecert -r -n "CN=localhost" -sv $CERTS/$PORT.pvk $CERTS/$PORT.cer > /dev/null
  openssl x509 -inform der -in $CERTS/$PORT.cer -out $CERTS/$PORT.pem
  cert-sync --user $CERTS/$PORT.pem > /dev/null
fi
if ! (exec 3<> /dev/tcp/127.0.0.1/$PORT) 2> /dev/null; then
  dotnet build LicenseServer -nologo -v q > /dev/null
  nohup mono LicenseServer/bin/Debug/net48/LicenseServer.exe $PORT > /tmp/license-server-$PORT.log 2>&1 &
  for i in $(seq 50); do (exec 3<> /dev/tcp/127.0.0.1/$PORT) 2> /dev/null && break; sleep 0.2; done
fi
