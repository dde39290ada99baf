#!/usr/bin/env bash
# Starts the program as a shop would run it: the stand-ins from stubs/ (the SQL Server
# replacement with its databases made from src/Database when missing, the SMS gateway, a CUPS
# PDF printer), then the program under Mono on the current DISPLAY, working in the folder data/.
set -eu
cd "$(dirname "$0")"
# Tools > Calculator and NotePad start "calc" and "Notepad" by name: the stand-ins in stubs/HostPrograms.
export PATH="$PWD/stubs/HostPrograms:$PATH"
dotnet build src/SyriLix.vbproj -nologo -clp:ErrorsOnly -v:q
for p in stubs/*/*.vbproj; do dotnet build "$p" -nologo -clp:ErrorsOnly -v:q; done
bash stubs/printers.sh
mkdir -p data/db data/sms
cp -n src/Gallery/Empty.jpg 'data/C:\Backoffice\Gallery\Empty.jpg'
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
wait_for() { for _ in $(seq 100); do grep -q listening "$1" 2>/dev/null && return; sleep 0.2; done; cat "$1"; exit 1; }
mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 data/db SyriLix=src/Database/SyriLix.sql CloudDatabase=src/Database/CloudDatabase.sql >data/sqlserver.log 2>&1 &
pids+=($!); wait_for data/sqlserver.log
mono stubs/SmsGateway/bin/Debug/net48/SmsGateway.exe 14380 data/sms >data/sms.log 2>&1 &
pids+=($!); wait_for data/sms.log
cd data
mono ../src/bin/Debug/net48/SyriLix.exe
