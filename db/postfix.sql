-- Hosted mailboxes (the PostfixAdmin 2.x alias/mailbox layout that cl_authServerOper.addUser
-- writes positionally). dovecot reads mailbox for the POP3 passwords.
CREATE TABLE IF NOT EXISTS alias (
  address VARCHAR(255) NOT NULL PRIMARY KEY, goto TEXT NOT NULL, domain VARCHAR(255) NOT NULL,
  created DATETIME, modified DATETIME, active TINYINT(1) NOT NULL DEFAULT 1
) DEFAULT CHARSET=utf8mb4;
CREATE TABLE IF NOT EXISTS mailbox (
  username VARCHAR(255) NOT NULL PRIMARY KEY, password VARCHAR(255) NOT NULL, name VARCHAR(255),
  maildir VARCHAR(255) NOT NULL, quota BIGINT NOT NULL DEFAULT 0, local_part VARCHAR(255) NOT NULL,
  domain VARCHAR(255) NOT NULL, created DATETIME, modified DATETIME, active TINYINT(1) NOT NULL DEFAULT 1
) DEFAULT CHARSET=utf8mb4;
