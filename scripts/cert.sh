#!/usr/bin/env bash
# Makes the company's test certificate (a self-signed PKCS#12 file, with openssl) and names it in
# the seed company (Acc_Company 1: acy_certyp 1 = file, acy_cerfil, acy_cerpas as
# CYRINEXClass_EncryptPass keeps it, Base64), so the sends and queries find it and no certificate
# picker opens. Leaves a company whose certificate is already set alone. Safe to run again.
set -euo pipefail
cd "$(dirname "$0")/.."
DIR=${CYRINEX_CERT_DIR:-$HOME/.cyrinex-cert}
PFX=$DIR/empresa.pfx
PASS=cyrinex-pruebas
if [ ! -f "$PFX" ]; then
    mkdir -p "$DIR"
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=B00000000/O=Empresa de pruebas" \
        -keyout "$DIR/clave.pem" -out "$DIR/cert.pem" 2>/dev/null
    # Mono reads the 3DES/SHA1 form of PKCS#12.
    openssl pkcs12 -export -in "$DIR/cert.pem" -inkey "$DIR/clave.pem" -out "$PFX" -passout "pass:$PASS" \
        -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1
    rm -f "$DIR/clave.pem"
fi
# The user's certificate store, which the company screen opens (Mono keeps it as a folder).
mkdir -p "$HOME/.config/.mono/certs/My"
PGPASSWORD=cyrinex psql -X -q -h 127.0.0.1 -p "${CYRINEX_DB_PORT:-55432}" -U cyrinex -d cyrinex -v ON_ERROR_STOP=1 \
    -v fil="$PFX" -v pas="$(printf %s "$PASS" | base64)" <<'SQL'
UPDATE Acc_Company SET acy_certyp = 1, acy_cerfil = :'fil', acy_cerpas = :'pas'
 WHERE acy_id = 1 AND acy_certyp = 0;
SQL
