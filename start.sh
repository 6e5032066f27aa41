#!/bin/bash
# Builds the program, starts the SQL Server stand-in (the database is made from the schema when new)
# on the port that src/conn.txt names, then starts the program. Needs a display (xvfb-run -a ./start.sh).
set -e
cd "$(dirname "$0")"
dotnet build src/welnerex.vbproj -nologo -v q -o out
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q -o out/sqlserver
DB=${WELNEREX_DB:-$HOME/.welnerex/welnerex.db}
mkdir -p "$(dirname "$DB")"
SCRIPT=""; [ -f "$DB" ] || SCRIPT=out/welnerex_db.sql
mono out/sqlserver/SqlServer.exe 14330 "$DB" $SCRIPT &
SRV=$!
trap 'kill $SRV 2>/dev/null' EXIT
for i in $(seq 100); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
LANG=ar_EG.UTF-8 MONO_IOMAP=all mono out/welnerex.exe
