#!/bin/sh
# Starts the EPP server stand-in on https://localhost:PORT/ (default 7700) with the registrars given
# as REGISTRAR:PASSWORD (default REG-A:passwordA and REG-B:passwordB). Makes a self-signed
# certificate for localhost if missing, puts it where Mono's HttpListener reads it, and trusts it.
set -e
cd "$(dirname "$0")"
PORT=${1:-7700}
[ $# -gt 0 ] && shift
[ $# -gt 0 ] || set -- REG-A:passwordA REG-B:passwordB
DIR="$HOME/.config/.mono/httplistener"
mkdir -p "$DIR"
if [ ! -f "$DIR/cert.pem" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost -addext subjectAltName=DNS:localhost \
    -keyout "$DIR/key.pem" -out "$DIR/cert.pem" 2>/dev/null
  cert-sync --user "$DIR/cert.pem" >/dev/null
fi
openssl x509 -in "$DIR/cert.pem" -outform DER -out "$DIR/$PORT.cer"
openssl rsa -in "$DIR/key.pem" -outform PVK -pvk-none -out "$DIR/$PORT.pvk" 2>/dev/null
dotnet build -v q -nologo eppserver.vbproj >/dev/null
exec mono bin/Debug/net48/eppserver.exe "$PORT" "$@"
