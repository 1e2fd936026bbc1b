#!/usr/bin/env bash
# Starts the stand-in for the registration database's SQL Server in the background, unless something
# already listens on its port: bash start.sh [port (default 1433)].
# Its data file (Registration.xml), log and pid are kept in ${SQLSERVER_DIR:-/tmp/SqlServer};
# stop it with: kill "$(cat /tmp/SqlServer/pid)".
set -u
exec bash "$(dirname "$0")/../start-standin.sh" SqlServer "${1:-1433}" "${SQLSERVER_DIR:-${TMPDIR:-/tmp}/SqlServer}"
