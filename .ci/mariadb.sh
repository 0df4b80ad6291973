#!/bin/bash
# Starts a local MariaDB on loopback (127.0.0.1:3306) and makes the databases "tracker" and
# "tracker_test" (tests) and "tracker_install" (the installer's test) with the user tracker/tracker. Run as root; safe to run again.
set -e
if ! mariadb-admin ping >/dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  # a server that was killed leaves its pid file, and mysqld_safe then refuses to start
  rm -f /run/mysqld/mysqld.pid /run/mysqld/mysqld.sock
  setsid mysqld_safe --user=mysql --bind-address=127.0.0.1 --port=3306 --skip-name-resolve \
    --old-mode=UTF8_IS_UTF8MB3,NO_NULL_COLLATION_IDS --log-error=/tmp/mariadb.err >/dev/null 2>&1 < /dev/null &
  for i in $(seq 1 120); do mariadb-admin ping >/dev/null 2>&1 && break; sleep 1; done
  mariadb-admin ping >/dev/null 2>&1 || { tail -n 30 /tmp/mariadb.err; exit 1; }
fi
mariadb -uroot <<'SQL'
SET GLOBAL old_mode='UTF8_IS_UTF8MB3,NO_NULL_COLLATION_IDS';
CREATE DATABASE IF NOT EXISTS tracker;
CREATE DATABASE IF NOT EXISTS tracker_test;
CREATE USER IF NOT EXISTS 'tracker'@'127.0.0.1' IDENTIFIED VIA mysql_native_password USING PASSWORD('tracker');
GRANT ALL PRIVILEGES ON tracker.* TO 'tracker'@'127.0.0.1';
GRANT ALL PRIVILEGES ON tracker_test.* TO 'tracker'@'127.0.0.1';
CREATE DATABASE IF NOT EXISTS tracker_install;
GRANT ALL PRIVILEGES ON tracker_install.* TO 'tracker'@'127.0.0.1';
FLUSH PRIVILEGES;
SQL
