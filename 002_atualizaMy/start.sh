#!/bin/bash
# Starts the updater atualiza in OS Admin's run folder (where salao keeps "C:\OS Admin\versao.txt"
# and atualiza's setting "origem" finds the new build), under xvfb-run when there is no DISPLAY.
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
RUN=${SALAO_RUN:-$HOME/salao-run}
EXE=$HERE/src/bin/Debug/net48/atualiza.exe
[ -f "$EXE" ] || dotnet build "$HERE/src/atualiza.csproj" -c Debug
mkdir -p "$RUN"
cd "$RUN"
if [ -n "$DISPLAY" ]; then mono "$EXE" "$@"; else xvfb-run -a mono "$EXE" "$@"; fi
