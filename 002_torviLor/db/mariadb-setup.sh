#!/bin/sh
# Creates the telrerix database roommgr and its user rm (password rmpass) on the running MariaDB
# (127.0.0.1:3306), then loads the schema and the try data. Run as root (socket login).
set -e
cd "$(dirname "$0")"
mariadb -uroot <<'SQL'
CREATE DATABASE IF NOT EXISTS roommgr;
CREATE USER IF NOT EXISTS 'rm'@'127.0.0.1' IDENTIFIED BY 'rmpass';
CREATE USER IF NOT EXISTS 'rm'@'localhost' IDENTIFIED BY 'rmpass';
GRANT ALL ON roommgr.* TO 'rm'@'127.0.0.1';
GRANT ALL ON roommgr.* TO 'rm'@'localhost';
SQL
cat schema.mariadb.sql seed.sql | mariadb -h127.0.0.1 -P3306 -urm -prmpass roommgr
