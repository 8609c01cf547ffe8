#!/usr/bin/env bash
# Lays the reference data the installer would ship under C:\bklogdata\ into a data folder (created when missing).
# Under Mono a backslash is part of a file name, so each Windows path is one file in this folder.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
dir="${1:?data folder}"
mkdir -p "$dir"
cd "$dir"
mkdir -p 'C:\bklogdata' 'C:\BKHAMLOG'
[ -f 'C:\bklogdata\prefix.lst' ] || cp "$here/prefix.lst" 'C:\bklogdata\prefix.lst'
for sql in "$here"/*.sql; do
  db="C:\\bklogdata\\$(basename "$sql" .sql).s3db"
  [ -f "$db" ] || sqlite3 "$db" < "$sql"
done
