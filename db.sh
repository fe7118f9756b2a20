#!/usr/bin/env bash
# Starts a throwaway MariaDB on 127.0.0.1:3306 (unless it runs already) with the database mcdb,
# the tables of src/schema.sql and the login shopmaker / shopmaker.
set -e
dir=/tmp/shopmaker-db
cd "$(dirname "$0")"
if ! mariadb-admin --socket=$dir/sock ping >/dev/null 2>&1; then
  rm -rf $dir && mkdir -p $dir
  mariadb-install-db --datadir=$dir/data --auth-root-authentication-method=normal >/dev/null 2>&1
  mariadbd --datadir=$dir/data --user=root --bind-address=127.0.0.1 --port=3306 --socket=$dir/sock >$dir/log 2>&1 &
  for i in $(seq 30); do mariadb-admin --socket=$dir/sock ping >/dev/null 2>&1 && break; sleep 1; done
fi
mariadb --socket=$dir/sock -uroot <<'SQL'
CREATE DATABASE IF NOT EXISTS mcdb;
CREATE USER IF NOT EXISTS 'shopmaker'@'localhost' IDENTIFIED BY 'shopmaker';
GRANT ALL ON mcdb.* TO 'shopmaker'@'localhost';
SQL
mariadb --socket=$dir/sock -uroot mcdb < src/schema.sql
