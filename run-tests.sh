#!/bin/bash
# Builds every part (OSAdmin.sln) and runs every tests/ project under Mono (xunit 2.9.3 console
# runner, inside xvfb-run), with the local MariaDB started for the program's tests.
# Prints one closing line "N passed, N failed".
set -e
cd "$(dirname "$0")"
dotnet build OSAdmin.sln -c Debug -nologo -v q
bash 004_salao/db/ensure-db.sh salao_test
export LANG=pt_BR.UTF-8   # the program types and reads numbers and dates the Brazilian way
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
OUT=$(mktemp -d)
status=0
run() {  # run DLL XML [xunit options]: one test process
  local dll=$1 xml=$2; shift 2
  (cd "$(dirname "$dll")" && timeout 1200 xvfb-run -a mono "$RUNNER" "$(basename "$dll")" -noshadow -parallel none -xml "$xml" "$@") || status=1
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
import sys, glob, xml.etree.ElementTree as ET
p = f = 0
for x in glob.glob(sys.argv[1] + "/*.xml"):
    for a in ET.parse(x).getroot().iter("assembly"):
        p += int(a.get("passed", 0)); f += int(a.get("failed", 0)) + int(a.get("errors", 0))
print(f"{p} passed, {f} failed")
sys.exit(1 if f or not p else 0)
PY
exit $status
