#!/bin/bash
# Installs and starts the Firebird 3 server (as root, SYSDBA/masterkey, localhost:3050) and makes the databases from db/*.sql.
#   scripts/db.sh            databases in ${WELBERA_DATA:-/var/lib/welbera} if missing, templates in build/generated/, bin/WelbeRa.ini if missing
#   scripts/db.sh fresh DIR  new databases in DIR (old ones removed) and DIR/WelbeRa.ini pointing at DIR
set -euo pipefail
shopt -s nullglob
root=$(cd "$(dirname "$0")/.." && pwd)
pw=masterkey run=/run/firebird3.0
command -v isql-fb >/dev/null || { apt-get update; DEBIAN_FRONTEND=noninteractive apt-get install -y firebird3.0-server; }
up() { (echo >/dev/tcp/127.0.0.1/3050) 2>/dev/null; }
mkdir -p $run && chown firebird:firebird $run
srv=$(cat $run/firebird.pid 2>/dev/null || true)
if [ -n "$srv" ] && ps -p "$srv" >/dev/null && [ "$(ps -o user= -p "$srv")" != root ]; then
  g=$(ps -o ppid= -p "$srv" | tr -d ' ')                    # it must run as root: stop its guard and it
  [ "$(ps -o comm= -p "$g")" = fbguard ] && kill "$g" 2>/dev/null; kill "$srv" 2>/dev/null || true
  while ps -p "$srv" >/dev/null || up; do sleep 0.2; done
fi
if ! up; then
  printf "create or alter user SYSDBA password '%s' using plugin Srp;\ncommit;\n" $pw |
    (cd /tmp && isql-fb -q -user SYSDBA /var/lib/firebird/3.0/system/security3.fdb)
  start-stop-daemon --start --quiet --pidfile $run/firebird.pid --exec /usr/sbin/fbguard -- -daemon -forever -pidfile $run/firebird.pid
  for _ in $(seq 100); do up && break; sleep 0.1; done
fi
# mkdb SQL FDB: creates FDB through the server from the DDL and seed in SQL (ending the attachments of an old one first)
mkdb() {
  [ -e "$2" ] && echo 'delete from mon$attachments where mon$attachment_id <> current_connection; commit;' |
    isql-fb -q -user SYSDBA -password $pw "localhost:$2" >/dev/null 2>&1
  rm -f "$2"
  { echo "CREATE DATABASE 'localhost:$2' USER 'SYSDBA' PASSWORD '$pw' DEFAULT CHARACTER SET UTF8;"; cat "$1"; printf '\nCOMMIT;\n'; } |
    isql-fb -q -b -sqldialect 3 -ch UTF8 -user SYSDBA -password $pw
}
ini() { printf '%s\r\n' "[Caminho da Base de Dados ] - $1" "[Caminho do txt e Fotos   ] - $1" "[Caminho do SAPEWIN       ] - $1" > "$2"; }
gen=$root/build/generated
mkdir -p "$gen" "$root/bin/C/Torrazo/WELBERA/BD"
[ -L "$root/bin/C:" ] || { rm -rf "$root/bin/C:"; ln -s C "$root/bin/C:"; }   # C:\... in the code is bin/C: for files, bin/C for the server
[ "$root/db/relatorios.sql" -nt "$gen/DORSANEX_000.rpt" ] && mkdb "$root/db/relatorios.sql" "$gen/DORSANEX_000.rpt"
[ "$root/db/fotos.sql" -nt "$gen/FOTOS.fdb" ] && mkdb "$root/db/fotos.sql" "$gen/FOTOS.fdb"
if [ "${1:-}" = fresh ]; then mkdir -p "$2"; dir=$(cd "$2" && pwd); else dir=${WELBERA_DATA:-/var/lib/welbera}; fi
mkdir -p "$dir/Fotos"
for f in "$root"/db/*.sql; do
  n=$(basename "$f" .sql)
  [ "$n" = relatorios ] && continue
  [ "${1:-}" = fresh ] || [ ! -e "$dir/${n^}.fdb" ] && mkdb "$f" "$dir/${n^}.fdb"
done
if [ "${1:-}" = fresh ]; then ini "$dir" "$dir/WelbeRa.ini"; elif [ ! -e "$root/bin/WelbeRa.ini" ]; then ini "$dir" "$root/bin/WelbeRa.ini"; fi
