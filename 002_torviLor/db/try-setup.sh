#!/bin/sh
# Lays out a try database for telrerix under $HOME/RoomMGR/Default, with a blank card image card.bin there.
#   sh try-setup.sh          SQLite: roommgr.db from schema.sqlite.sql and seed.sql (needs the sqlite3 tool)
#   sh try-setup.sh mysql    MariaDB on 127.0.0.1:3306 (mariadb-setup.sh), user rm / rmpass
set -e
cd "$(dirname "$0")"
D="$HOME/RoomMGR/Default"
mkdir -p "$D"
if [ "$1" = mysql ]; then
  sh mariadb-setup.sh
  # Password= is EncDec.Encrypt("rmpass", "CONFIG_KEY_PLACEHOLDER")
  printf 'DatabaseMode=MySQL-local\r\nIPaddress=127.0.0.1\r\nUserID=rm\r\nPassword=wwXA1S7Mwa+JQGIs7ATKLw==\r\n' > "$D/DatabaseConfig.txt"
else
  rm -f "$D/roommgr.db"
  cat schema.sqlite.sql seed.sql | sqlite3 "$D/roommgr.db"
  printf 'DatabaseMode=SQLite-local\r\n' > "$D/DatabaseConfig.txt"
fi
head -c 1024 /dev/zero > "$D/card.bin"
