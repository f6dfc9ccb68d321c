#!/bin/bash
# make-data.sh RUNDIR: makes the program's data under RUNDIR (the exe's folder, config key 1) as an
# installer would: the missing .mdb files (SQLite) from the scripts beside this file, the import
# templates, the folders the code writes to, and the config keys that hold paths. Idempotent.
set -e
[ -n "$1" ] || { echo "usage: $0 RUNDIR" >&2; exit 1; }
D=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$1"
R=$(cd "$1" && pwd)
mkdb() { [ -f "$2" ] || sqlite3 "$2" < "$D/$1.sql"; }
mkdir -p "$R/ConfigSettings" "$R/Database/Templates" "$R/Photos/Customers" "$R/Photos/Employees" "$R/Photos/Covers" \
  "$R/Photos/System Photos" "$R/Error Logs" "$R/Backups" "$R/Old Databases" "$R/Trailers" "$R/Synopsis" "$R/Sounds" "$R/SMS/COM1/Inbox" "$R/SMS/COM1/Outbox"
mkdb Config "$R/ConfigSettings/Config.mdb"
for f in Database Security Fingerprints; do mkdb "VideoJunky_$f" "$R/Database/VideoJunky_$f.mdb"; done
for f in "$D"/Templates/*.xls; do [ -f "$R/Database/Templates/${f##*/}" ] || cp "$f" "$R/Database/Templates/"; done
PNG=iVBORw0KGgoAAAANSUhEUgAAAAEAAAABCAYAAAAfFcSJAAAADUlEQVR42mP8/5+hHgAHggJ/PchI7wAAAABJRU5ErkJggg==
for f in "No Photo2" "No Cover"; do
  [ -f "$R/Photos/System Photos/$f.png" ] || echo $PNG | base64 -d > "$R/Photos/System Photos/$f.png"
done
Q=${R//\'/\'\'}
sqlite3 "$R/ConfigSettings/Config.mdb" "UPDATE CONFIG_SETTINGS SET KeyValue = CASE KeyID WHEN 1 THEN '$Q'
  WHEN 6 THEN '$Q/Backups' WHEN 10 THEN '$Q/Database/VideoJunky_Database.mdb'
  WHEN 11 THEN '$Q/Database/VideoJunky_Security.mdb' WHEN 13 THEN '$Q/Photos/System Photos/No Photo2.png' END
  WHERE KeyID IN (1, 6, 10, 11, 13);"
