#!/bin/sh
# Starts Debian's MariaDB as the OQRS manager's MySQL server on 127.0.0.1:3306, its data in the folder $1 (default
# ./mariadb-data), loading 002_PelneNor/data/oqrs.mysql on the first start. Stop it with: kill $(cat <folder>/pid)
set -e
d="$(mkdir -p "${1:-mariadb-data}" && cd "${1:-mariadb-data}" && pwd)"
[ -d "$d/mysql" ] || new=1
[ -z "$new" ] || mariadb-install-db --user=root --datadir="$d" >/dev/null
mariadbd --user=root --datadir="$d" --socket="$d/sock" --pid-file="$d/pid" --bind-address=127.0.0.1 --port=3306 --skip-name-resolve --old-mode=UTF8_IS_UTF8MB3,NO_NULL_COLLATION_IDS >"$d/log" 2>&1 &
until mariadb -S "$d/sock" -e "select 1" >/dev/null 2>&1; do sleep 0.5; done
[ -z "$new" ] || mariadb -S "$d/sock" < "$(dirname "$0")/../../002_PelneNor/data/oqrs.mysql"
