#!/usr/bin/env bash
# Installs, configures and starts the servers the program talks to, all on 127.0.0.1 (as root,
# idempotent): MariaDB (remote mydb, postfix, and the database behind the SQL Server stand-in),
# opensmtpd, dovecot POP3, chrony, and the SQL Server stand-in itself.
set -eu
here=$(cd "$(dirname "$0")/.." && pwd)
conf="$here/scripts/conf"

need=()
for p in mariadb-server opensmtpd dovecot-pop3d dovecot-mysql chrony; do
  dpkg -s "$p" >/dev/null 2>&1 || need+=("$p")
done
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

# host names fixed in the code
grep -q "smtp.ordermail.example" /etc/hosts || \
  echo "127.0.0.1 smtp.ordermail.example mx.ordermail.example smtp.mail.yahoo.co.jp" >> /etc/hosts

# MariaDB
cp "$conf/mariadb.cnf" /etc/mysql/mariadb.conf.d/90-oas.cnf
if ! mysqladmin ping >/dev/null 2>&1; then
  service mariadb start >/dev/null
fi
for i in $(seq 30); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
mysql <<SQL
CREATE DATABASE IF NOT EXISTS mydb DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS postfix DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS oas_local DEFAULT CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'oas_app'@'%' IDENTIFIED BY 'oas_app_pw';
GRANT ALL ON mydb.* TO 'oas_app'@'%';
GRANT ALL ON postfix.* TO 'oas_app'@'%';
CREATE USER IF NOT EXISTS 'oas_mail'@'%' IDENTIFIED BY 'oas_mail_pw';
GRANT SELECT ON postfix.* TO 'oas_mail'@'%';
CREATE USER IF NOT EXISTS 'oas_standin'@'%' IDENTIFIED BY 'oas_standin_pw';
GRANT ALL ON oas_local.* TO 'oas_standin'@'%';
SQL
mysql mydb < "$here/db/remote_mydb.sql"
mysql postfix < "$here/db/postfix.sql"
mysql oas_local < "$here/db/local_base.sql"

# mail: opensmtpd delivers, dovecot serves POP3
id vmail >/dev/null 2>&1 || useradd -r -M -d /var/mail/vhosts -s /usr/sbin/nologin vmail
mkdir -p /var/mail/vhosts /etc/smtpd
chown vmail:vmail /var/mail/vhosts
echo "@ vmail" > /etc/smtpd/oas-vusers
cp "$conf/smtpd.conf" /etc/smtpd.conf
if ! pgrep -x smtpd >/dev/null; then smtpd; fi
if ! cmp -s "$conf/dovecot.conf" /etc/dovecot/oas.conf 2>/dev/null; then
  cp "$conf/dovecot.conf" /etc/dovecot/oas.conf
  pkill -f "dovecot -c /etc/dovecot/oas.conf" || true
  for i in $(seq 20); do pgrep -f "dovecot -c /etc/dovecot/oas.conf" >/dev/null || break; sleep 0.5; done
fi
cp "$conf/dovecot-sql.conf.ext" /etc/dovecot/oas-sql.conf.ext
cp "$conf/dovecot-users" /etc/dovecot/oas-users
chmod 640 /etc/dovecot/oas-sql.conf.ext /etc/dovecot/oas-users
chgrp dovecot /etc/dovecot/oas-sql.conf.ext /etc/dovecot/oas-users
if ! pgrep -f "dovecot -c /etc/dovecot/oas.conf" >/dev/null; then dovecot -c /etc/dovecot/oas.conf; fi

# NTP
cp "$conf/chrony.conf" /etc/chrony/oas.conf
mkdir -p /var/lib/chrony
if ! pgrep -f "chronyd -x -f /etc/chrony/oas.conf" >/dev/null; then chronyd -x -f /etc/chrony/oas.conf; fi

# the SQL Server stand-in
if [ -f "$here/stubs/SqlServerStandIn/SqlServerStandIn.vbproj" ]; then
  bash "$here/scripts/standin.sh"
fi
