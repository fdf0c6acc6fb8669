#!/bin/sh
# Builds the three demo databases (SQLite files standing in for the Jet .mdb files) from the
# shipped SQL into the folder given (default: demo/ at the checkout root), with the report
# layouts beside them, as the program's Connect to Databases dialog expects to find them.
set -e
here=$(cd "$(dirname "$0")" && pwd)
out=${1:-$here/../../demo}
mkdir -p "$out"
rm -f "$out/Trip.mdb" "$out/GKTMSC1.MDB" "$out/EmpRpts.mdb"
sqlite3 "$out/Trip.mdb" < "$here/Trip.sql"
sqlite3 "$out/GKTMSC1.MDB" < "$here/GKTMSC1.sql"
sqlite3 "$out/EmpRpts.mdb" < "$here/EmpRpts.sql"
mkdir -p "$out/EmpReports"
if [ -d "$here/EmpReports" ]; then cp -R "$here/EmpReports/." "$out/EmpReports/"; fi
echo "$(cd "$out" && pwd)"
