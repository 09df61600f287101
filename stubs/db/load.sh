#!/usr/bin/env bash
# Starts MariaDB when it is down, makes the program's user and (re)creates both databases from
# src/sql with the sample rows of stubs/db. Run as root (the local server's root signs in by socket).
set -euo pipefail
cd "$(dirname "$0")/../.."
if ! mysqladmin -uroot ping >/dev/null 2>&1; then
  service mariadb start >/dev/null 2>&1 || { mkdir -p /run/mysqld; chown mysql:mysql /run/mysqld; (mysqld_safe >/dev/null 2>&1 &); }
  for i in $(seq 1 30); do mysqladmin -uroot ping >/dev/null 2>&1 && break; sleep 1; done
fi
mysql -uroot <<'SQL'
CREATE USER IF NOT EXISTS 'garberix'@'localhost' IDENTIFIED BY 'garberix';
CREATE USER IF NOT EXISTS 'garberix'@'127.0.0.1' IDENTIFIED BY 'garberix';
GRANT ALL ON *.* TO 'garberix'@'localhost';
GRANT ALL ON *.* TO 'garberix'@'127.0.0.1';
DROP DATABASE IF EXISTS hisdb;
DROP DATABASE IF EXISTS hisjinryo1;
CREATE DATABASE hisdb CHARACTER SET utf8mb4;
CREATE DATABASE hisjinryo1 CHARACTER SET utf8mb4;
SQL
mysql -uroot hisdb < src/sql/main.sql
mysql -uroot hisjinryo1 < src/sql/jinryo.sql
for f in stubs/db/*.sql; do mysql -uroot --default-character-set=utf8mb4 < "$f"; done
