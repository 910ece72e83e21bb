#!/usr/bin/env bash
# Prepara esta maquina para SISFI .NET: instala lo que falte (como root), arranca los dos
# servidores MariaDB (el propio en 127.0.0.1 y el de VelneNix, fidelidad-db.example, en
# 127.0.0.2), la impresora PDF de CUPS y el receptor SMTP local. Se puede llamar varias veces.
set -e
RAIZ=$(cd "$(dirname "$0")/.." && pwd)
VAR=${SISFI_VAR:-/var/lib/sisfi}

if [ "$(id -u)" = 0 ]; then
  faltan=""
  for p in mono:mono-complete xvfb-run:xvfb mariadbd:mariadb-server cupsd:cups \
           pdftoppm:poppler-utils import:imagemagick xdotool:xdotool xchm:xchm; do
    command -v "${p%%:*}" >/dev/null || faltan="$faltan ${p#*:}"
  done
  [ -e /usr/lib/cups/backend/cups-pdf ] || faltan="$faltan printer-driver-cups-pdf"
  /usr/bin/python3 -c "import aiosmtpd" 2>/dev/null || faltan="$faltan python3-aiosmtpd"
  if [ -n "$faltan" ]; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q $faltan
  fi
  grep -q "fidelidad-db.example" /etc/hosts || echo "127.0.0.2 fidelidad-db.example" >> /etc/hosts
else
  echo "entorno.sh: sin root no se instala ni se arranca nada; se usan los servidores ya arrancados."
  exit 0
fi

# arranca (y la primera vez crea) un servidor MariaDB: nombre, direccion
servidor() {
  local dir=$VAR/$1
  mkdir -p "$VAR"
  if [ ! -d "$dir/mysql" ]; then
    mariadb-install-db --no-defaults --datadir="$dir" --user=mysql --skip-test-db \
      --auth-root-authentication-method=socket --lower-case-table-names=1 >/dev/null
  fi
  if ! mariadb-admin --no-defaults --socket="$dir/mysqld.sock" ping >/dev/null 2>&1; then
    mariadbd --no-defaults --datadir="$dir" --user=mysql --socket="$dir/mysqld.sock" \
      --pid-file="$dir/mysqld.pid" --bind-address="$2" --port=3306 --lower-case-table-names=1 \
      --skip-log-bin >"$dir.log" 2>&1 &
    for _ in $(seq 60); do
      mariadb-admin --no-defaults --socket="$dir/mysqld.sock" ping >/dev/null 2>&1 && break
      sleep 0.5
    done
  fi
}

# SISFI_SERVIDOR da otra direccion (127.0.0.x) para un servidor propio aparte, con sus datos
PROPIO=${SISFI_SERVIDOR:-127.0.0.1}
NOMBRE=propio
[ "$PROPIO" = 127.0.0.1 ] || NOMBRE=propio-$PROPIO
servidor "$NOMBRE" "$PROPIO"
mariadb --no-defaults --socket="$VAR/$NOMBRE/mysqld.sock" -e "
  CREATE USER IF NOT EXISTS 'sisfi'@'%' IDENTIFIED BY 'sisfi';
  GRANT ALL PRIVILEGES ON *.* TO 'sisfi'@'%';"

servidor velnenix 127.0.0.2
mariadb --no-defaults --socket="$VAR/velnenix/mysqld.sock" -e "
  CREATE DATABASE IF NOT EXISTS velnenix_SISFI_NET;
  CREATE USER IF NOT EXISTS 'app_owner'@'%' IDENTIFIED BY 'CHANGE_ME';
  GRANT ALL PRIVILEGES ON velnenix_SISFI_NET.* TO 'app_owner'@'%';"
if [ -f "$RAIZ/stubs/velnenix.sql" ]; then
  mariadb --no-defaults --socket="$VAR/velnenix/mysqld.sock" velnenix_SISFI_NET < "$RAIZ/stubs/velnenix.sql"
fi

# impresora PDF: las paginas impresas quedan en ~/PDF
if ! lpstat -r >/dev/null 2>&1 || lpstat -r | grep -q "not running"; then
  cupsd
  sleep 1
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF

# receptor de correo en 127.0.0.1:2525: cada mensaje queda en $VAR/correo.log
if ! (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null; then
  nohup /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 >>"$VAR/correo.log" 2>&1 &
  sleep 1
fi
