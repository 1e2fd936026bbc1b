#!/usr/bin/env bash
# Starts the program: builds it, starts the stand-in of the online registration service on this
# machine, and runs the program under Mono (a desktop has a display; elsewhere use xvfb-run -a).
set -u
cd "$(dirname "$0")"
dotnet build PersonalInformation.sln -v q -nologo || exit 1
bash stubs/ClientsWebService/start.sh || echo "The online registration stand-in did not start." >&2
MONO_IOMAP=all exec mono 004_UserInterface/src/bin/Debug/net48/UserInterface.exe
