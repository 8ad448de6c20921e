#!/usr/bin/env bash
# Starts the program (part 007) under Mono, with the SQL Server stand-in on 127.0.0.1:1433 and PostgreSQL on
# 127.0.0.1:5432 (the interface database) before it. .ci/setup installs what a fresh machine lacks (Mono, Xvfb,
# the Thai fonts the program's texts need) and starts PostgreSQL.
# Without a screen ($DISPLAY unset) the program runs under xvfb-run. Sign in as admin / admin.
set -euo pipefail
cd "$(dirname "$0")"
bash .ci/setup
dotnet build WMS.slnx -nologo -v q
mono stubs/SqlServer/bin/Debug/SqlServer.exe 1433 007_WMSSiteIXLANORRM/src/Database &
server=$!
trap 'kill $server' EXIT
sleep 2
export MONO_IOMAP=all
cd 007_WMSSiteIXLANORRM/src/bin/Debug
if [ -n "${DISPLAY:-}" ]; then mono WMS_Site_IXLANOR_RM.exe; else xvfb-run -a mono WMS_Site_IXLANOR_RM.exe; fi
