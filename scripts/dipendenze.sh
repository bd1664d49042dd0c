#!/usr/bin/env bash
# Installa cio' che manca su una macchina nuova (Debian): Mono con Mono.Data.Sqlite,
# Xvfb per le finestre senza schermo, sqlite3 per creare i database dagli script,
# i caratteri Liberation al posto di Microsoft Sans Serif (vedi fonts.conf).
set -e
manca=0
command -v mono >/dev/null || manca=1
command -v xvfb-run >/dev/null || manca=1
command -v xauth >/dev/null || manca=1
command -v sqlite3 >/dev/null || manca=1
[ -f /usr/lib/mono/4.5/Mono.Data.Sqlite.dll ] || manca=1
[ -d /usr/share/fonts/truetype/liberation ] || manca=1
if [ "$manca" = 1 ]; then
  SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo
  $SUDO apt-get update -qq
  DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq mono-devel libmono-sqlite4.0-cil xvfb xauth sqlite3 fonts-liberation >/dev/null
fi
