#!/bin/bash
# Builds every part (OSAdmin.sln) and runs every tests/ project under Mono (xunit 2.9.3 console
# runner, on one Xvfb), with the local MariaDB started for the program's tests.
# Prints one closing line "N passed, N failed".
set -e
cd "$(dirname "$0")"
dotnet build OSAdmin.sln -c Debug -nologo -v q
bash 004_salao/db/ensure-db.sh salao_test
export LANG=pt_BR.UTF-8   # the program types and reads numbers and dates the Brazilian way
export FONTCONFIG_FILE=$PWD/004_salao/fonts.conf   # the fonts the forms are laid out for, as start.sh
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
OUT=$(mktemp -d)
status=0
xstart() {  # the X server (Xvfb) the test processes share; -displayfd tells its display once ready
  Xvfb -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp -noreset 3>"$OUT/display" >>"$OUT/xvfb.log" 2>&1 & XVFB=$!
  for i in $(seq 1 100); do [ -s "$OUT/display" ] && break; sleep 0.1; done
  export DISPLAY=:$(cat "$OUT/display")
}
xstart
trap 'kill $XVFB' EXIT
run() {  # run DLL XML [xunit options]: one test process; its output is shown whole when it fails;
  # a process that hangs is killed after 10 minutes and run once more
  local dll=$1 xml=$2 rc=0 try; shift 2
  for try in 1 2; do
    rc=0
    kill -0 $XVFB 2>/dev/null || xstart
    (cd "$(dirname "$dll")" && timeout -k 10 600 mono "$RUNNER" "$(basename "$dll")" -noshadow -parallel none -verbose -xml "$xml" "$@") \
      </dev/null >"${xml%.xml}.log" 2>&1 || rc=$?
    grep -a "Total:" "${xml%.xml}.log" || true
    [ $rc = 124 ] || [ $rc = 137 ] || break
    echo "TIMED OUT: $(basename "$xml" .xml), at $(grep -a STARTING "${xml%.xml}.log" | tail -1)"
    grep -a -v "^ALSA\|STARTING\|FINISHED" "${xml%.xml}.log" | tail -40
  done
  if [ $rc = 124 ] || [ $rc = 137 ]; then echo "$xml" >> "$OUT/hung"; fi
  if [ $rc != 0 ]; then
    status=1
    grep -a -v "^ALSA\|STARTING\|FINISHED" "${xml%.xml}.log" | tail -80
  fi
}
for dll in 00[123]_*/tests/bin/Debug/net48/*.Tests.dll; do
  run "$dll" "$OUT/$(basename "$dll" .dll).xml"
done
# The program's tests: one process per test class, each on a fresh test database, as each
# class starts the program's forms anew.
for class in $(sed -n 's/^Public Class \([A-Za-z]*Tests\)\b.*/\1/p' 004_salao/tests/*.vb); do
  run 004_salao/tests/bin/Debug/net48/salao.Tests.dll "$OUT/salao.$class.xml" -class "salao.Tests.$class"
done
python3 - "$OUT" <<'PY'
import os, sys, glob, xml.etree.ElementTree as ET
p = f = 0
for x in glob.glob(sys.argv[1] + "/*.xml"):
    for a in ET.parse(x).getroot().iter("assembly"):
        p += int(a.get("passed", 0)); f += int(a.get("failed", 0)) + int(a.get("errors", 0))
hung = sys.argv[1] + "/hung"   # a test process that hung twice counts as one failure
f += len(open(hung).readlines()) if os.path.exists(hung) else 0
print(f"{p} passed, {f} failed")
sys.exit(1 if f or not p else 0)
PY
exit $status
