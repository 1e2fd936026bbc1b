#!/usr/bin/env bash
# Starts the stand-in in stubs/NAME (its NAME.exe, built if missing) in the background, unless
# something already listens on its port: bash start-standin.sh NAME PORT DIR.
# The stand-in keeps its data file, log and pid in DIR.
set -u
name="$1"; port="$2"; dir="$3"
cd "$(dirname "$0")/$name"
exe=bin/Debug/net48/$name.exe
listening() { (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; }
listening && exit 0
[ -f "$exe" ] || dotnet build "$name.vbproj" -nologo -v q >/dev/null || exit 1
mkdir -p "$dir"
nohup mono "$exe" "$port" "$dir" >"$dir/log" 2>&1 &
echo $! >"$dir/pid"
for _ in $(seq 50); do
    listening && exit 0
    sleep 0.2
done
echo "$name did not start, see $dir/log" >&2
exit 1
