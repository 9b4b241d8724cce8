#!/usr/bin/env bash
# Loads db/schema.sql and db/seed.sql into a fresh MariaDB database `zenbetra` (dropped and created
# again) and makes sure the user zenbetra / password zenbetra may use it from 127.0.0.1 and localhost.
# Runs the mariadb client as the local administrator (root through the unix socket); set MYSQL to
# another client command line if needed, e.g. MYSQL="mariadb -uroot -psecret".
set -euo pipefail
cd "$(dirname "$0")"
MYSQL=${MYSQL:-mariadb}
$MYSQL <<'SQL'
DROP DATABASE IF EXISTS zenbetra;
CREATE DATABASE zenbetra CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS 'zenbetra'@'127.0.0.1' IDENTIFIED BY 'zenbetra';
CREATE USER IF NOT EXISTS 'zenbetra'@'localhost' IDENTIFIED BY 'zenbetra';
ALTER USER 'zenbetra'@'127.0.0.1' IDENTIFIED BY 'zenbetra';
ALTER USER 'zenbetra'@'localhost' IDENTIFIED BY 'zenbetra';
GRANT ALL PRIVILEGES ON zenbetra.* TO 'zenbetra'@'127.0.0.1';
GRANT ALL PRIVILEGES ON zenbetra.* TO 'zenbetra'@'localhost';
FLUSH PRIVILEGES;
SQL
$MYSQL --default-character-set=utf8mb4 zenbetra < schema.sql
$MYSQL --default-character-set=utf8mb4 zenbetra < seed.sql
echo "db/load.sh: zenbetra loaded ($($MYSQL -N zenbetra -e 'SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = DATABASE()') tables)"
