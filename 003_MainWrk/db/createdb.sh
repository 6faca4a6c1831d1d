#!/bin/bash
# Creates the database file from schema.sql beside this script when the file is missing.
# Usage: createdb.sh /path/to/DATABASE.FDB   (the folder must be writable by the firebird user)
set -e
DB="${1:?database file}"
HERE="$(cd "$(dirname "$0")" && pwd)"
[ -f "$DB" ] && exit 0
mkdir -p "$(dirname "$DB")"
chown firebird:firebird "$(dirname "$DB")" 2>/dev/null || true
{ echo "SET NAMES UTF8; CREATE DATABASE 'localhost:$DB' USER 'SYSDBA' PASSWORD 'masterkey' DEFAULT CHARACTER SET UTF8;"
  cat "$HERE/schema.sql"; echo; echo "COMMIT;"; } | isql-fb -q -b -user SYSDBA -password masterkey
