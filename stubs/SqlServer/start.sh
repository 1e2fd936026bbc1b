#!/usr/bin/env bash
# Starts the stand-in for the registration database's SQL Server in the background, unless something
# already listens on its port: bash start.sh [port (default 1433)].
# Its data file (Registration.xml), log and pid are kept in ${SQLSERVER_DIR:-/tmp/SqlServer};
# stop it with: kill "$(cat /tmp/SqlServer/pid)".
set -u
cd "$(dirname "$0")"
port="${1:-1433}"
dir="${SQLSERVER_DIR:-${TMPDIR:-/tmp}/SqlServer}"
exe=bin/Debug/net48/SqlServer.exe
listening() { (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; }
listening && exit 0
[ -f "$exe" ] || dotnet build SqlServer.vbproj -nologo -v q >/dev/null || exit 1
mkdir -p "$dir"
nohup mono "$exe" "$port" "$dir" >"$dir/log" 2>&1 &
echo $! >"$dir/pid"
for _ in $(seq 50); do
    listening && exit 0
    sleep 0.2
done
echo "SqlServer did not start, see $dir/log" >&2
exit 1
