#!/usr/bin/env bash
# Starts the stand-in for the online registration web service in the background, unless something
# already listens on its port: bash start.sh [port (default 8731)].
# Its clients file, log and pid are kept in ${CLIENTS_WEBSERVICE_DIR:-/tmp/ClientsWebService};
# stop it with: kill "$(cat /tmp/ClientsWebService/pid)".
set -u
exec bash "$(dirname "$0")/../start-standin.sh" ClientsWebService "${1:-8731}" "${CLIENTS_WEBSERVICE_DIR:-${TMPDIR:-/tmp}/ClientsWebService}"
