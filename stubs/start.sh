#!/usr/bin/env bash
# Starts the stand-ins that IxdeDex talks to on this machine, where neither the airline's database
# nor its web server can be had: MariaDB with the database XSNbd (schema src/schema.sql, and the
# user that config.txt's conexion names), and the web server's scripts in stubs/web, served by
# php's own server on 127.0.0.1:8080 (config.txt's servidor).
set -e
cd "$(dirname "$0")/.."
if ! mysqladmin ping >/dev/null 2>&1; then
    mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
    mysqld_safe --user=mysql >/dev/null 2>&1 &
    for i in $(seq 60); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
fi
mysql -e "CREATE DATABASE IF NOT EXISTS XSNbd;
    CREATE USER IF NOT EXISTS 'ixdedex'@'127.0.0.1' IDENTIFIED BY 'ixdedex';
    GRANT ALL ON XSNbd.* TO 'ixdedex'@'127.0.0.1';"
mysql XSNbd < src/schema.sql
if ! (echo > /dev/tcp/127.0.0.1/8080) 2>/dev/null; then
    php -S 127.0.0.1:8080 -t stubs/web >/dev/null 2>&1 &
    for i in $(seq 20); do (echo > /dev/tcp/127.0.0.1/8080) 2>/dev/null && break; sleep 0.5; done
fi
