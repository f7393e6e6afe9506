#!/usr/bin/env bash
# Starts the SMTP server that 001_ZenvezaLook mails through (FrmFactura, FrmNCredito, FrmOrdenLabor,
# FrmOrdenRetaler, FrmOrdenCcaja): the served dotnet tool Rnwood.Smtp4dev on 127.0.0.1:2525 with
# STARTTLS, as 001's SmtpClient sets EnableSsl. Mono's SmtpClient speaks TLS 1.0 only, so this server
# allows TLS 1.0; its certificate (for "localhost") is put in Mono's trust store with cert-sync. Any
# login is accepted. Received mail: http://127.0.0.1:5081/api/messages. Idempotent.
set -euo pipefail
state=/tmp/zenveza-smtp
log=/tmp/zenveza-smtp.log
pidfile=/tmp/zenveza-smtp.pid
port=2525
mkdir -p "$state"
running() { [ -f "$pidfile" ] && kill -0 "$(cat "$pidfile")" 2>/dev/null; }
if ! running; then
  [ -x "$state/tool/smtp4dev" ] ||
    dotnet tool install --tool-path "$state/tool" Rnwood.Smtp4dev --version 3.15.0 >/dev/null
  [ -f "$state/localhost.pem" ] ||
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost \
      -addext "subjectAltName=DNS:localhost,IP:127.0.0.1" \
      -keyout "$state/localhost.key" -out "$state/localhost.pem" 2>/dev/null
  cert-sync "$state/localhost.pem" >/dev/null
  printf '%s\n' 'openssl_conf = conf' '[conf]' 'ssl_conf = ssl' '[ssl]' 'system_default = tls' \
    '[tls]' 'MinProtocol = TLSv1' 'CipherString = DEFAULT@SECLEVEL=0' >"$state/openssl.cnf"
  OPENSSL_CONF="$state/openssl.cnf" nohup "$state/tool/smtp4dev" --baseappdatapath="$state/data" --db="" \
    --hostname=localhost --bindaddress=127.0.0.1 --disableipv6 --smtpport=$port --imapport=2143 \
    --pop3port=2110 --urls=http://127.0.0.1:5081 --tlsmode=StartTls --sslprotocols=Tls,Tls11,Tls12 \
    --tlscertificate="$state/localhost.pem" --tlscertificateprivatekey="$state/localhost.key" >"$log" 2>&1 &
  echo $! >"$pidfile"
fi
for _ in $(seq 60); do
  (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && exit 0
  running || break
  sleep 0.5
done
echo "SMTP server did not start; see $log" >&2
exit 1
