#!/usr/bin/env bash
# The project's commands (see README):
#   bash run.sh test     build everything, start MariaDB and the stand-in API server, run the tests
#   bash run.sh start    start MariaDB and the stand-in API server, then the program (on $DISPLAY, or on Xvfb)
#   bash run.sh resetdb  drop the database and load src/db/*.sql again
set -euo pipefail
cd "$(dirname "$0")"
DB=penjualan_toko_campuran
OUT=$PWD/out
export MONO_IOMAP=all

db() {
  if ! mysqladmin ping --silent 2>/dev/null; then
    (service mariadb start || service mysql start || (mysqld_safe >/dev/null 2>&1 &)) >/dev/null 2>&1 || true
    for i in $(seq 60); do mysqladmin ping --silent 2>/dev/null && break; sleep 1; done
  fi
  mysql -e "CREATE USER IF NOT EXISTS 'toko'@'localhost' IDENTIFIED BY 'toko'; GRANT ALL ON $DB.* TO 'toko'@'localhost'"
  if ! mysql -e "USE $DB; SELECT 1 FROM tb_akun LIMIT 1" >/dev/null 2>&1; then resetdb; fi
}
resetdb() {
  mysql -e "DROP DATABASE IF EXISTS $DB; CREATE DATABASE $DB CHARACTER SET utf8mb4"
  cat src/db/*.sql | mysql "$DB"
}
build() {
  dotnet build src/Penjualanretaillorvetor.vbproj -nologo -v q -o "$OUT/app"
  dotnet build stubs/api/api.vbproj -nologo -v q -o "$OUT/api"
}
api() {
  if ! curl -s -m 2 "http://localhost/project/penjualanretail_lorvetor_new/kota/list" >/dev/null; then
    (mono "$OUT/api/api.exe" >"$OUT/api.log" 2>&1 &)
    for i in $(seq 30); do curl -s -m 2 "http://localhost/project/penjualanretail_lorvetor_new/kota/list" >/dev/null && break; sleep 1; done
  fi
}
display() {
  if [ -z "${DISPLAY:-}" ]; then
    local n=90; while [ -e /tmp/.X$n-lock ]; do n=$((n+1)); done
    (Xvfb :$n -screen 0 1366x768x24 >/dev/null 2>&1 &)
    export DISPLAY=:$n
    for i in $(seq 20); do [ -e /tmp/.X11-unix/X$n ] && break; sleep 0.5; done
  fi
}
case "${1:-}" in
  resetdb) db; resetdb ;;
  start) build; db; api; display; exec mono "$OUT/app/Penjualanretaillorvetor.exe" ;;
  test)
    build
    dotnet build tests/Tests.vbproj -nologo -v q -o "$OUT/tests"
    db; api; display
    cp -r "$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: //')"/xunit.runner.console/2.9.3/tools/net472/. "$OUT/tests/"  # the program writes file_log beside the runner
    mono "$OUT/tests/xunit.console.exe" "$OUT/tests/Tests.dll" -parallel none -noshadow ${TEST_ARGS:-}
    ;;
  *) echo "usage: bash run.sh test|start|resetdb"; exit 2 ;;
esac
