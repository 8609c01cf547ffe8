#!/usr/bin/env bash
# Starts PelneNor from its data folder (default ~/PelneNor), laying the reference data there when missing,
# with the server stand-ins.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
dir="$(mkdir -p "${1:-$HOME/PelneNor}" && cd "${1:-$HOME/PelneNor}" && pwd)"
exe="$here/src/bin/Debug/net48/PelneNor.exe"
[ -f "$exe" ] || dotnet build "$here/src/PelneNor.vbproj" -nologo -v q
bash "$here/data/setup.sh" "$dir"
# The server stand-ins (stubs/Services) on 127.0.0.1; they point the program's settings at themselves and end with it.
svc="$here/../stubs/Services/bin/Debug/net48/Services.exe"
[ -f "$svc" ] || dotnet build "$here/../stubs/Services/Services.vbproj" -nologo -v q
rm -f "$dir/services-data/settings.txt"
mono "$svc" "$dir/services-data" 8070 $$ "$exe" &
until [ -f "$dir/services-data/settings.txt" ]; do sleep 0.2; done
cd "$dir"
exec mono "$exe"
