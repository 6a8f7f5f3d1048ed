#!/usr/bin/env bash
# Builds everything and runs the tests under Xvfb, with PostgreSQL and the SQL Server stand-in running.
source "$(dirname "$0")/services.sh"
cd "$TOP"
export MONO_IOMAP=all
dotnet build MivaNia.sln -v q -nologo
LANG=tr_TR.UTF-8 xvfb-run -a dotnet test tests/MivaNia.Tests/MivaNia.Tests.vbproj --no-build -v q -nologo --logger "trx;LogFileName=results.trx" "$@"
