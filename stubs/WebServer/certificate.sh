#!/usr/bin/env bash
# Stand-in for the https sites' certificate: bash certificate.sh FOLDER makes in FOLDER an authority
# that may sign only for the stand-in's hosts, the sites' certificate that it signs (site.pfx, which
# the web server presents) and a trust store that holds the authority (FOLDER/.mono), which a
# program started with XDG_CONFIG_HOME=FOLDER reads. The authority's key is deleted once it has
# signed, so it signs nothing else.
set -e
cd "$1"
cat > site.cnf <<'EOF'
[req]
distinguished_name = name
[name]
[authority]
basicConstraints = critical, CA:true
keyUsage = critical, keyCertSign
nameConstraints = critical, permitted;DNS:mail.ru, permitted;DNS:product.example
[site]
subjectAltName = DNS:win.mail.ru, DNS:mail.ru, DNS:product.example
extendedKeyUsage = serverAuth
EOF
openssl req -x509 -newkey rsa:2048 -nodes -keyout authority.key -out authority.pem -days 2 -subj "/CN=Stand-in sites" -config site.cnf -extensions authority 2>/dev/null
openssl req -newkey rsa:2048 -nodes -keyout site.key -out site.csr -subj /CN=win.mail.ru -config site.cnf 2>/dev/null
openssl x509 -req -in site.csr -CA authority.pem -CAkey authority.key -set_serial 1 -days 2 -out site.pem -extfile site.cnf -extensions site 2>/dev/null
rm authority.key
# Mono reads a PKCS#12 file only with these older ciphers.
openssl pkcs12 -export -in site.pem -inkey site.key -out site.pfx -passout pass: -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1
XDG_CONFIG_HOME="$PWD" cert-sync --quiet --user authority.pem
