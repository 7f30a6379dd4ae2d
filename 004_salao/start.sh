#!/bin/bash
# Starts OS Admin: the local MariaDB and its database (db/ensure-db.sh), a run folder holding
# the file literally named "C:\OS Admin\config.ini" (the program's own setting, pointing at
# this machine), then mono salao.exe from that folder (under xvfb-run when there is no DISPLAY).
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
RUN=${SALAO_RUN:-$HOME/salao-run}
EXE=$HERE/src/bin/Debug/net48/salao.exe
"$HERE/db/ensure-db.sh" salao
[ -f "$EXE" ] || dotnet build "$HERE/src/salao.vbproj" -c Debug
mkdir -p "$RUN"
printf 'servidor=127.0.0.1\nporta=%s\nuser=%s\nsenha=%s\ndatabase=salao\n' \
  "${SALAO_DB_PORT:-3306}" "${SALAO_DB_USER:-salao}" "${SALAO_DB_PASS:-salao}" > "$RUN/C:\\OS Admin\\config.ini"
cd "$RUN"
if [ -n "$DISPLAY" ]; then exec mono "$EXE" "$@"; else exec xvfb-run -a mono "$EXE" "$@"; fi
