#!/usr/bin/env bash
# Avvia il programma: compila se serve, prepara la cartella dati (dati/) dagli script
# dello schema quando manca, poi esegue Conto8NET.exe con Mono nella cartella dati.
set -e
cd "$(dirname "$0")"
bash scripts/dipendenze.sh
dotnet build src/Conto8NET.vbproj -nologo -v q
if [ ! -f dati/DBConto8.mdb ]; then
  mkdir -p dati/Database dati/CRReports
  sqlite3 dati/DBConto8.mdb < src/Database/DBConto8.sql
  sqlite3 dati/Database/DBStampa.mdb < src/Database/DBStampa.sql
  cp src/CRReports/* dati/CRReports/
fi
cd dati
export MONO_IOMAP=all LANG=it_IT.UTF-8 FONTCONFIG_FILE="$PWD/../scripts/fonts.conf"
if [ -n "$DISPLAY" ]; then
  exec mono ../src/bin/Debug/net48/Conto8NET.exe "$@"
else
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono ../src/bin/Debug/net48/Conto8NET.exe "$@"
fi
