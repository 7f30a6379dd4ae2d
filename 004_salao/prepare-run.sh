#!/bin/bash
# Makes a run folder for OS Admin: the file literally named "C:\OS Admin\config.ini" pointing at
# the local MariaDB and its web back end at ftp=127.0.0.1:$SALAO_WEB_PORT (stubs/WebBackEnd; the program's own settings), and the icons the program reads from
# "C:\OS Admin\imagens" (blank placeholders; under Mono on Linux these paths are file names
# in the working folder, and "C:/OS Admin/imagens/x" is a folder under it).
# Usage: prepare-run.sh RUN_FOLDER DATABASE
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
RUN=$1; DB=${2:-salao}
mkdir -p "$RUN"
printf 'servidor=127.0.0.1\nporta=%s\nuser=%s\nsenha=%s\ndatabase=%s\nftp=127.0.0.1:%s\npasta=sistema\nimpressao=False\npilates=False\n' \
  "${SALAO_DB_PORT:-3306}" "${SALAO_DB_USER:-salao}" "${SALAO_DB_PASS:-salao}" "$DB" "${SALAO_WEB_PORT:-8089}" > "$RUN/C:\\OS Admin\\config.ini"
for dir in "OS Admin" BririTra; do
  mkdir -p "$RUN/C:/$dir/imagens"
  for icon in check delete ok print shopping time; do
    cp "$HERE/src/Resources/blank.png" "$RUN/C:/$dir/imagens/$icon.png"
    cp "$HERE/src/Resources/blank.png" "$RUN/C:\\$dir\\imagens\\$icon.png"
    cp "$HERE/src/Resources/blank.png" "$RUN/c:\\$dir\\imagens\\$icon.png"
  done
done
