#!/bin/bash
# Builds every part (OSAdmin.sln) and runs every tests/ project under Mono (xunit 2.9.3 console
# runner, inside xvfb-run), with the local MariaDB started for the program's tests.
# Prints one closing line "N passed, N failed".
set -e
cd "$(dirname "$0")"
dotnet build OSAdmin.sln -c Debug -nologo -v q
bash 004_salao/db/ensure-db.sh salao_test
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
OUT=$(mktemp -d)
status=0
for dll in */tests/bin/Debug/net48/*.Tests.dll; do
  name=$(basename "$dll" .dll)
  (cd "$(dirname "$dll")" && xvfb-run -a mono "$RUNNER" "$(basename "$dll")" -noshadow -parallel none -xml "$OUT/$name.xml") || status=1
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
