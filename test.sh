#!/usr/bin/env bash
# Builds the solution and runs the xunit tests under Mono with a virtual display.
# The closing line is "N passed, N failed".
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
if ! dotnet build PersonalInformation.sln -nologo -v q; then
    echo "0 passed, 1 failed"
    exit 1
fi
# The runner is copied beside the tests, so that the program's start-up path (where it finds its
# UserData templates) is the tests' folder.
out=tests/bin/Debug/net48
cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$out"/
results=tests/bin/results.xml
rm -f "$results"
# The tests keep their user data in a folder of their own, and start the online registration
# stand-in and the registration database's SQL Server stand-in with data folders and ports of their own.
export HOME="$(mktemp -d)"
# The machine-wide settings file outlives a run; the tests start without it, as on a new machine.
rm -f /usr/share/UserInterface/UserInterface/1.0.0/Ipl/Settings.xml
export CLIENTS_WEBSERVICE_DIR="$HOME/ClientsWebService" SQLSERVER_DIR="$HOME/SqlServer"
bash stubs/ClientsWebService/start.sh 8732 || echo "The online registration stand-in did not start." >&2
bash stubs/SqlServer/start.sh 14330 || echo "The SQL Server stand-in did not start." >&2
xvfb-run -a mono "$out/xunit.console.exe" "$out/Tests.dll" -noshadow -xml "$results" ${XUNIT_ARGS:-}
for pid in "$CLIENTS_WEBSERVICE_DIR/pid" "$SQLSERVER_DIR/pid"; do
    [ -f "$pid" ] && kill "$(cat "$pid")" 2>/dev/null
done
python3 - "$results" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find("assembly")
    passed, failed = int(a.get("passed")), int(a.get("failed")) + int(a.get("errors", 0))
except Exception:
    passed, failed = 0, 1
print(f"{passed} passed, {failed} failed")
sys.exit(1 if failed else 0)
PY
