#!/bin/bash
# Creates the database tms and its user tms/tms on this machine, then loads the schema and the seed rows.
set -e
cd "$(dirname "$0")"
mariadb -e "DROP DATABASE IF EXISTS tms; CREATE DATABASE tms CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS 'tms'@'localhost' IDENTIFIED BY 'tms'; CREATE USER IF NOT EXISTS 'tms'@'127.0.0.1' IDENTIFIED BY 'tms';
GRANT ALL ON tms.* TO 'tms'@'localhost'; GRANT ALL ON tms.* TO 'tms'@'127.0.0.1'; FLUSH PRIVILEGES;"
mariadb --default-character-set=utf8mb4 tms < schema.sql
mariadb --default-character-set=utf8mb4 tms < seed.sql
