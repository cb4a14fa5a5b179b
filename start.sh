#!/usr/bin/env bash
# Starts one of the programs: installs what is missing, starts PostgreSQL, builds if needed, creates the program's
# database from database/ the first time, and runs the program under Mono (inside Xvfb when there is no display).
#   bash start.sh siclub
set -u
cd "$(dirname "$0")"
case "${1:-}" in
  siclub) exe=Brivitia.SiClub.Win.exe; db=siclub; scripts="database/Brivitia.sql database/SiClub.sql" ;;
  cysabex) exe=Brivitia.CysaBex.Win.exe; db=cysabex; scripts="database/Brivitia.sql database/CysaBex.sql" ;;
  sync) exe=Sync2.exe; db=sync_simovil; scripts="database/Brivitia.sql" ;;
  fiscal) # the fiscal library's example on the stand-in printer (no database, no display); a model may follow
    bash .ci/setup.sh || exit 1
    [ -f bin/Release/EjemploFiscal.exe ] || dotnet build Brivitia.sln -c Release -v q -nologo || exit 1
    exec mono bin/Release/EjemploFiscal.exe "${@:2}" ;;
  brasavel) exe=Brivitia.BrasaVel.WinExe.exe; db=brasavel; scripts="database/Brivitia.sql database/BrasaVel.sql"; afip=1
    mkdir -p "$HOME/Documentos en Treo/Live/ArchivosFinales" "$HOME/Documentos en Treo/Live/ArchivosDatos" ;;
  correos) exe=Interfases.Ejemplo.exe; db=correos; scripts="database/Brivitia.sql tests/Interfases.Tests/Contactos.sql" ;;
  dominios) exe=Brivitia.Dominios.Win.exe; db=dominios; scripts="database/Brivitia.sql database/Dominios.sql" ;;
  sicap) exe=Brivitia.SiCAP.Win.exe; db=sicap; scripts="database/Brivitia.sql database/SiCAP.sql" ;;
  *) echo "usage: bash start.sh siclub|sicap|dominios|cysabex|brasavel|sync|fiscal|correos"; exit 2 ;;
esac
bash .ci/setup.sh || exit 1
bash .ci/postgres.sh || exit 1
if [ "$1" = correos ] || [ "$1" = dominios ] || [ "$1" = cysabex ]; then bash .ci/mail.sh || exit 1; fi
[ -f "bin/Release/$exe" ] || dotnet build Brivitia.sln -c Release -v q -nologo || exit 1
if ! PGPASSWORD=postgres psql -h 127.0.0.1 -U postgres -lqt | cut -d'|' -f1 | grep -qw "$db"; then
  mono bin/Release/SqlServerStandIn.exe createdb "$db" $scripts || exit 1
fi
cd bin/Release
export MONO_IOMAP=all
# Sync works in a folder of its own (SiClub's Servidor.txt here is no "server\instance"), and its handheld is the adb
# stand-in (stubs/adb) keeping the device's storage in bin/Release/sync/device.
[ "$1" = sync ] && { export PATH="$PWD/../../stubs/adb:$PATH" ADB_DEVICE_STORAGE="$PWD/sync/device"; mkdir -p sync/device/sinergia; cd sync; exe=../Sync2.exe; }
# BrasaVel asks the AFIP stand-in (stubs/Afip) for CAEs: it is started here when it is not listening yet.
[ -n "${afip:-}" ] && ! (exec 3<>/dev/tcp/127.0.0.1/8095) 2>/dev/null && { mono AfipStandIn.exe >/dev/null 2>&1 & }
# Dominios dials through the click-to-dial stand-in on this machine (parameter URLTELEPROM).
if [ "$db" = dominios ]; then mono TelepromStandIn.exe 8089 teleprom.log >/dev/null 2>&1 & standins="$!"; fi
# The stand-in ends with the program.
if [ -n "${standins:-}" ]; then
  trap 'kill $standins 2>/dev/null' EXIT
  if [ -n "${DISPLAY:-}" ]; then mono "$exe"; else xvfb-run -a mono "$exe"; fi
  exit $?
fi
if [ -n "${DISPLAY:-}" ]; then exec mono "$exe"; else exec xvfb-run -a mono "$exe"; fi
