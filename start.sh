#!/usr/bin/env bash
# Builds the program, starts the SQL Server stand-in on 127.0.0.1:14330 (the port the connection
# settings name) with its databases in ./data and the Cyroc device stand-in on 127.0.0.1:14331,
# then starts Time System on the current display.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build TimeSystem.sln -c Release -nologo -v q -clp:ErrorsOnly
mkdir -p data
mono stubs/SqlServer/bin/Release/net48/SqlServer.exe --port 14330 --data data --schema 001_TimeSystem/sql/TimeSystem.sql &
server=$!
mono stubs/Cyroc/bin/Release/net48/Cyroc.exe --port 14331 --log data/cyroc.log &
cyroc=$!
trap 'kill $server $cyroc 2>/dev/null' EXIT
sleep 2
MONO_IOMAP=all mono 001_TimeSystem/src/bin/Release/net48/TimeSystem.exe
