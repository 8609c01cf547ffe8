#!/usr/bin/env bash
# Starts PelneNor from its data folder (default ~/PelneNor), laying the reference data there when missing.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
dir="$(mkdir -p "${1:-$HOME/PelneNor}" && cd "${1:-$HOME/PelneNor}" && pwd)"
exe="$here/src/bin/Debug/net48/PelneNor.exe"
[ -f "$exe" ] || dotnet build "$here/src/PelneNor.vbproj" -nologo -v q
bash "$here/data/setup.sh" "$dir"
cd "$dir"
exec mono "$exe"
