#!/usr/bin/env bash
# Creates the databases the tests use from database/ through the SQL Server stand-in's command.
set -u
cd "$(dirname "$0")/.."
exe=bin/Release/SqlServerStandIn.exe
[ -f "$exe" ] || { echo "no stand-in built yet: no databases"; exit 0; }
[ -f database/Brivitia.sql ] || { echo "no database/Brivitia.sql yet"; exit 0; }
mono "$exe" createdb brivitia database/Brivitia.sql || exit 1
for v in SiCAP SiClub BrasaVel CysaBex Dominios; do
  [ -f "database/$v.sql" ] || continue
  db=$(echo "$v" | tr 'A-Z' 'a-z')
  mono "$exe" createdb "$db" database/Brivitia.sql "database/$v.sql" || exit 1
done
