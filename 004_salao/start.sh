#!/bin/bash
# Starts OS Admin: the local MariaDB and its database (db/ensure-db.sh), a run folder
# (prepare-run.sh: "C:\OS Admin\config.ini" pointing at this machine, icons), the stand-in
# of the program's web back end (stubs/WebBackEnd), then mono salao.exe from that folder
# (under xvfb-run when there is no DISPLAY).
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
RUN=${SALAO_RUN:-$HOME/salao-run}
EXE=$HERE/src/bin/Debug/net48/salao.exe
DB=${SALAO_DB:-salao}   # the database (SALAO_FRESH=1 makes it anew from the shipped schema)
"$HERE/db/ensure-db.sh" "$DB"
[ -f "$EXE" ] || dotnet build "$HERE/src/salao.vbproj" -c Debug
"$HERE/prepare-run.sh" "$RUN" "$DB"
WEB=$HERE/../stubs/WebBackEnd/bin/Debug/net48/WebBackEnd.exe
[ -f "$WEB" ] || dotnet build "$HERE/../stubs/WebBackEnd/WebBackEnd.csproj" -c Debug
mono "$WEB" "${SALAO_WEB_PORT:-8089}" "$RUN/webbackend.log" & WEBPID=$!
trap 'kill $WEBPID' EXIT
cd "$RUN"
export LANG=pt_BR.UTF-8   # the program types and reads numbers and dates the Brazilian way (12,50)
export FONTCONFIG_FILE=$HERE/fonts.conf   # the fonts the forms are laid out for (Microsoft Sans Serif)
if [ -n "$DISPLAY" ]; then mono "$EXE" "$@"; else xvfb-run -a mono "$EXE" "$@"; fi
