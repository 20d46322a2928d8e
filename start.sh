#!/usr/bin/env bash
# Starts the program under Mono with the SQL Server stand-in (stubs/SqlServer) on 127.0.0.1:1433.
# The database is the file "DrateNex Office.mdf" (SQLite inside) in the folder $MITATIX_DATA, by default the
# program's own folder, where its backup looks for it; a new one is made from src/Database/DrateNex Office.sql.
# The registry value HKEY_CURRENT_USER\SOFTWARE\RenriBex OnlyForLocalPC makes the program ask for its server:
# enter 127.0.0.1 and any user name and password.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/MitaTix.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
app="$PWD/src/bin/Debug/net48"
data="${MITATIX_DATA:-$app}"
mkdir -p "$data"
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll "$data/DrateNex Office.mdf" 1433 &
server=$!
trap 'kill $server 2>/dev/null || true' EXIT
for _ in $(seq 100); do
  (: </dev/tcp/127.0.0.1/1433) 2>/dev/null && break
  kill -0 $server 2>/dev/null || exit 1
  sleep 0.1
done
reg="$HOME/.mono/registry/CurrentUser/software/renribex"
mkdir -p "$reg"
printf '<values>\n<value name="OnlyForLocalPC"\ntype="string">1</value>\n</values>\n' > "$reg/values.xml"
export MONO_IOMAP=all
cd "$app"
mono MitaTix.exe
