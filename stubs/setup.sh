#!/usr/bin/env bash
# Starts the MariaDB server that stands in for Oracle, creates the README's user and its database,
# and loads the database function PrimeNumber into it. Safe to run again.
set -euo pipefail
cd "$(dirname "$0")/.."

mariadb-admin ping >/dev/null 2>&1 || service mariadb start

mariadb <<'SQL'
CREATE DATABASE IF NOT EXISTS alrelio;
CREATE USER IF NOT EXISTS 'alrelio'@'localhost' IDENTIFIED BY 'alrelio0612';
GRANT ALL ON alrelio.* TO 'alrelio'@'localhost';
SQL

mariadb --delimiter=/ --init-command="SET sql_mode=ORACLE" alrelio < src/PrimeNumber.sql
