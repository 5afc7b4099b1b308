#!/bin/sh
# Stand-in for the mail server (smtp.office365.com) that EmailForm sends through: starts MailServer.exe,
# which stores every message it is sent as a .eml file in the given folder.
# Usage: mailserver.sh <folder for .eml files> [port (587)]
# The first start makes a self-signed certificate for localhost in ~/.obbelia-mail; cert-sync puts it in
# the user's Mono store, so the program's SmtpClient (EnableSsl, STARTTLS) trusts it.
set -e
[ -n "$1" ] || { echo "usage: $0 <folder for .eml files> [port]" >&2; exit 2; }
certs="$HOME/.obbelia-mail"
if [ ! -f "$certs/cert.pfx" ]; then
    mkdir -p "$certs"
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost \
        -addext subjectAltName=DNS:localhost,IP:127.0.0.1 -keyout "$certs/key.pem" -out "$certs/cert.pem" 2>/dev/null
    # SHA1/3DES: the PKCS#12 protection that Mono can read (OpenSSL 3's default AES one it cannot).
    openssl pkcs12 -export -in "$certs/cert.pem" -inkey "$certs/key.pem" -out "$certs/cert.pfx" -passout pass: \
        -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1
fi
cert-sync --user "$certs/cert.pem" >/dev/null
exec mono "$(dirname "$0")/MailServer.exe" "$1" "${2:-587}" "$certs/cert.pfx"
