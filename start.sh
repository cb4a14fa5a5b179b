#!/usr/bin/env bash
# Starts one of the programs: installs what is missing, starts PostgreSQL, builds if needed, creates the program's
# database from database/ the first time, and runs the program under Mono (inside Xvfb when there is no display).
#   bash start.sh siclub
set -u
cd "$(dirname "$0")"
case "${1:-}" in
  siclub) exe=Brivitia.SiClub.Win.exe; db=siclub; scripts="database/Brivitia.sql database/SiClub.sql" ;;
  sicap) exe=Brivitia.SiCAP.Win.exe; db=sicap; scripts="database/Brivitia.sql database/SiCAP.sql" ;;
  *) echo "usage: bash start.sh siclub|sicap"; exit 2 ;;
esac
bash .ci/setup.sh || exit 1
bash .ci/postgres.sh || exit 1
[ -f "bin/Release/$exe" ] || dotnet build Brivitia.sln -c Release -v q -nologo || exit 1
if ! PGPASSWORD=postgres psql -h 127.0.0.1 -U postgres -lqt | cut -d'|' -f1 | grep -qw "$db"; then
  mono bin/Release/SqlServerStandIn.exe createdb "$db" $scripts || exit 1
fi
cd bin/Release
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono "$exe"; else exec xvfb-run -a mono "$exe"; fi
