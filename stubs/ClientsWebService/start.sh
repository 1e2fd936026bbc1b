#!/usr/bin/env bash
# Starts the stand-in for the online registration web service in the background, unless something
# already listens on its port: bash start.sh [port (default 8731)].
# Its clients file, log and pid are kept in ${CLIENTS_WEBSERVICE_DIR:-/tmp/ClientsWebService};
# stop it with: kill "$(cat /tmp/ClientsWebService/pid)".
set -u
cd "$(dirname "$0")"
port="${1:-8731}"
dir="${CLIENTS_WEBSERVICE_DIR:-${TMPDIR:-/tmp}/ClientsWebService}"
exe=bin/Debug/net48/ClientsWebService.exe
listening() { (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; }
listening && exit 0
[ -f "$exe" ] || dotnet build ClientsWebService.vbproj -nologo -v q >/dev/null || exit 1
mkdir -p "$dir"
nohup mono "$exe" "$port" "$dir" >"$dir/log" 2>&1 &
echo $! >"$dir/pid"
for _ in $(seq 50); do
    listening && exit 0
    sleep 0.2
done
echo "ClientsWebService did not start, see $dir/log" >&2
exit 1
