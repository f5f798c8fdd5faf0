#!/bin/bash
# Sets up the program's MariaDB (idempotent): starts the server if it is not running, with table names
# case-insensitive (lower_case_table_names=1, the program's SQL writes them in both cases), creates the
# user telsatra/telsatra and each database, and loads each schema (<Name>.sql: CREATE … IF NOT EXISTS, so
# tables added later appear); when a database was created now, it loads the seed (seed.sql) and the other
# .sql files of this folder (each names its database).
set -e
cd "$(dirname "$0")"
CNF=/etc/mysql/mariadb.conf.d/99-telsatra.cnf
if [ ! -f $CNF ] && [ -d /etc/mysql/mariadb.conf.d ]; then
  printf '[mysqld]\nlower_case_table_names=1\n' > $CNF
  if mysqladmin ping >/dev/null 2>&1; then service mariadb restart >/dev/null || true; fi
fi
if ! mysqladmin ping >/dev/null 2>&1; then
  service mariadb start >/dev/null 2>&1 || (mysqld_safe >/dev/null 2>&1 &)
  for i in $(seq 1 30); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
fi
M="mysql --default-character-set=utf8mb4"
$M -e "CREATE USER IF NOT EXISTS 'telsatra'@'localhost' IDENTIFIED BY 'telsatra';
       CREATE USER IF NOT EXISTS 'telsatra'@'127.0.0.1' IDENTIFIED BY 'telsatra';
       CREATE USER IF NOT EXISTS 'telsatra'@'%' IDENTIFIED BY 'telsatra';
       GRANT ALL PRIVILEGES ON *.* TO 'telsatra'@'localhost'; GRANT ALL PRIVILEGES ON *.* TO 'telsatra'@'127.0.0.1';
       GRANT ALL PRIVILEGES ON *.* TO 'telsatra'@'%'; FLUSH PRIVILEGES;"
NEW=0
for db in Recorrente Ident Imagens Misi Sase Basico Utilizadores; do
  if [ -z "$($M -N -e "SHOW DATABASES LIKE '$db'")" ]; then
    $M -e "CREATE DATABASE \`$db\` CHARACTER SET utf8mb4"
    echo "created database $db"
    NEW=1
  fi
  (echo "SET SESSION sql_mode='MSSQL';"; cat "$db.sql") | $M "$db"
done
if [ $NEW = 1 ]; then
  (echo "SET SESSION sql_mode='MSSQL';"; cat seed.sql) | $M
  for f in *.sql; do
    case "$f" in Recorrente.sql|Ident.sql|Imagens.sql|Misi.sql|Sase.sql|Basico.sql|Utilizadores.sql|seed.sql) ;;
      *) $M < "$f" && echo "loaded $f" ;; esac
  done
fi
