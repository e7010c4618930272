#!/usr/bin/env bash
# Starts the program on a data folder (default: ./data), building it first if needed. A new folder
# gets an empty tcb.mdb made from the shipped schema, as an installer would ship one. Without a
# display the program runs under Xvfb (xvfb-run).
set -e
cd "$(dirname "$0")"
data=${1:-data}
exe=TCB/src/bin/Release/net48/TCB.exe
[ -f "$exe" ] || dotnet build TCB/src/TCB.vbproj -c Release -nologo -v q -clp:ErrorsOnly
mkdir -p "$data"
[ -n "$(ls "$data" | grep -i -x -e tcb.mdb -e tcb.bak)" ] || sqlite3 "$data/tcb.mdb" < TCB/src/tcb.sql
data=$(cd "$data" && pwd)
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono "$exe" "$data"; else exec xvfb-run -a mono "$exe" "$data"; fi
