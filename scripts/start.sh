#!/usr/bin/env bash
# Builds and starts the program, with PostgreSQL and the SQL Server stand-in running (under Xvfb when there is no display).
source "$(dirname "$0")/services.sh"
cd "$TOP"
export MONO_IOMAP=all
dotnet build src/MivaNia.vbproj -v q -nologo
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then LANG=tr_TR.UTF-8 mono MivaNia.exe; else LANG=tr_TR.UTF-8 xvfb-run -a mono MivaNia.exe; fi
