#!/bin/bash
# Starts the two servers PRIVOTIX works against, on this machine only:
# - MariaDB, standing in for the MySQL server, on 127.0.0.1:3306, with the anonymous accounts
#   dropped and the program's administrator account z10000000000 (password $PRIVOTIX_ADMIN_PW);
# - Debian's aiosmtpd, a real SMTP server on 127.0.0.1:25 that prints every mail it receives to
#   $PRIVOTIX_SERVICES/mail.log (the mailed verification codes are read there).
# Run it as root; it does nothing for a server that is already running.
set -e
DIR=${PRIVOTIX_SERVICES:-/tmp/privotix}
ADMIN_PW=${PRIVOTIX_ADMIN_PW:-Admin#2026}
mkdir -p "$DIR"
if ! mariadb-admin --socket="$DIR/sock" ping >/dev/null 2>&1; then
  [ -d "$DIR/db/mysql" ] || mariadb-install-db --user=root --datadir="$DIR/db" --auth-root-authentication-method=normal >"$DIR/install.log"
  mariadbd --user=root --datadir="$DIR/db" --socket="$DIR/sock" --port=3306 --bind-address=127.0.0.1 >"$DIR/mariadb.log" 2>&1 &
  for i in $(seq 60); do mariadb-admin --socket="$DIR/sock" ping >/dev/null 2>&1 && break; sleep 1; done
fi
mariadb --socket="$DIR/sock" -uroot <<SQL
DROP USER IF EXISTS ''@'localhost';
DROP USER IF EXISTS ''@'$(hostname)';
CREATE USER IF NOT EXISTS 'z10000000000'@'%' IDENTIFIED BY '$ADMIN_PW';
GRANT ALL PRIVILEGES ON *.* TO 'z10000000000'@'%' WITH GRANT OPTION;
SQL
if ! (echo >/dev/tcp/127.0.0.1/25) 2>/dev/null; then
  nohup /usr/bin/python3 -u -m aiosmtpd -n -l 127.0.0.1:25 >>"$DIR/mail.log" 2>&1 &
  for i in $(seq 20); do (echo >/dev/tcp/127.0.0.1/25) 2>/dev/null && break; sleep 0.5; done
fi
echo "services: MariaDB on 127.0.0.1:3306, SMTP on 127.0.0.1:25, mail log $DIR/mail.log"
