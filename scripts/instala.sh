#!/usr/bin/env bash
# Installs the prerequisites (Debian), starts MariaDB and CUPS with the PDF printer queue, creates
# the application user and the databases dallavan (only when missing) and dallavan_test (always
# reloaded) from DallaVan/db/schema.sql.
set -euo pipefail
cd "$(dirname "$0")/.."

export DEBIAN_FRONTEND=noninteractive
need=""
for p in mono-devel libgdiplus xvfb mariadb-server cups printer-driver-cups-pdf poppler-utils python3-aiosmtpd ca-certificates-mono fonts-liberation xdotool; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  apt-get install -y -qq $need >/dev/null
fi

# The forms are laid out for Segoe UI / Microsoft Sans Serif: map both to a metric-compatible font,
# or Mono scales every form up.
cmp -s scripts/fuentes.conf /etc/fonts/local.conf || { cp scripts/fuentes.conf /etc/fonts/local.conf; fc-cache -f >/dev/null; }

service mariadb start >/dev/null
# Each printed job its own PDF (job id in the name): without it every ticket overwrites the last.
grep -q '^Label 1' /etc/cups/cups-pdf.conf || { sed -i 's/^#\?Label .*/Label 1/' /etc/cups/cups-pdf.conf; service cups stop >/dev/null 2>&1 || true; }
service cups start >/dev/null
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_noopt.ppd -E
bash stubs/correo.sh

mariadb -uroot < DallaVan/db/usuario.sql
if ! mariadb -uroot -e "USE dallavan" 2>/dev/null; then
  mariadb -uroot -e "CREATE DATABASE dallavan"
  mariadb -uroot dallavan < DallaVan/db/schema.sql
fi
mariadb -uroot -e "DROP DATABASE IF EXISTS dallavan_test; CREATE DATABASE dallavan_test"
mariadb -uroot dallavan_test < DallaVan/db/schema.sql
