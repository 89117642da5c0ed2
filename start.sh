#!/usr/bin/env bash
# Arranca el programa de administración de condominios.
#   ./start.sh          prepara el servidor de datos (la primera vez crea cuenta y base) y abre el programa
#   ./start.sh --base   sólo prepara el servidor de datos
# Variables: CONDO_DB (nombre de la base, "condominios" por defecto).
set -e
raiz=$(cd "$(dirname "$0")" && pwd)
BASE=${CONDO_DB:-condominios}
CUENTA=condominios
CLAVE=condominios
SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo

preparar_servidor() {
  local cnf=/etc/mysql/mariadb.conf.d/90-condominios.cnf
  if [ ! -f "$cnf" ]; then
    # Las tablas se nombran FIJOS y fijos: en Linux deben ser una sola, como en Windows.
    printf '[mysqld]\nlower_case_table_names=1\nsql_mode=NO_ENGINE_SUBSTITUTION\n' | $SUDO tee "$cnf" >/dev/null
    $SUDO service mariadb stop >/dev/null 2>&1 || true
  fi
  if ! $SUDO mysqladmin ping >/dev/null 2>&1; then
    $SUDO service mariadb start >/dev/null
  fi
  for h in localhost 127.0.0.1 ::1; do
    $SUDO mysql -e "CREATE USER IF NOT EXISTS '$CUENTA'@'$h' IDENTIFIED BY '$CLAVE'; GRANT ALL PRIVILEGES ON \`condominios%\`.* TO '$CUENTA'@'$h';"
  done
  if ! $SUDO mysql -e "USE \`$BASE\`" 2>/dev/null; then
    $SUDO mysql -e "CREATE DATABASE \`$BASE\`"
    $SUDO mysql "$BASE" < "$raiz/src/Condominios.sql"
  fi
}

preparar_servidor
[ "$1" = "--base" ] && exit 0

exe="$raiz/src/bin/Debug/net48/Condominios.exe"
[ -f "$exe" ] || dotnet build "$raiz/src/Condominios.vbproj" -nologo -v q -clp:ErrorsOnly
export MONO_IOMAP=all LANG=es_ES.UTF-8
export PATH="$raiz/stubs:$PATH"
exec mono "$exe"
