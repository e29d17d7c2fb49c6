-- Base schema of the local database (SQL Server's ORDER_ANALYSIS_SYSTEM_LOCALDB), created in the
-- MariaDB database behind the SQL Server stand-in (stubs/SqlServerStandIn). bit columns are
-- BOOLEAN. t_注文情報.c_キャンセルフラグ/c_キャリア and t_計算済みデータ are not here:
-- f_main.setDbPach adds them at start-up. Keys are plain INT: the program makes them.
CREATE TABLE IF NOT EXISTS t_モールマスタ (
  c_モールコード INT NOT NULL PRIMARY KEY, c_モール管理名 VARCHAR(128), c_店舗名 VARCHAR(128),
  c_モール種類コード INT, c_削除フラグ BOOLEAN);
CREATE TABLE IF NOT EXISTS t_注文情報 (
  c_注文情報コード INT NOT NULL PRIMARY KEY, c_モールコード INT NULL, c_注文者コード INT NULL,
  c_受注番号 VARCHAR(128) NULL, c_注文日時 DATETIME NULL, c_支払方法 VARCHAR(128) NULL);
CREATE TABLE IF NOT EXISTS t_注文者情報 (
  c_注文者コード INT NOT NULL PRIMARY KEY, c_氏名 VARCHAR(64), c_フリガナ VARCHAR(64), c_郵便番号 VARCHAR(10),
  c_住所 VARCHAR(300), c_電話番号 VARCHAR(15), c_メールアドレス VARCHAR(70), c_備考 VARCHAR(1024));
CREATE TABLE IF NOT EXISTS t_注文詳細 (
  c_注文詳細コード INT NOT NULL PRIMARY KEY, c_注文情報コード INT, c_商品コード INT, c_価格 INT, c_数量 SMALLINT);
CREATE TABLE IF NOT EXISTS t_商品マスタ (
  c_商品コード INT NOT NULL PRIMARY KEY, c_商品管理番号 VARCHAR(128), c_商品名 VARCHAR(1024));
CREATE TABLE IF NOT EXISTS t_取得失敗メール情報 (
  c_取得失敗メールコード INT NOT NULL PRIMARY KEY, c_注文情報コード INT, c_受信日時 DATETIME,
  c_送信元 VARCHAR(128), c_タイトル VARCHAR(300), c_本文 LONGTEXT, c_失敗理由 VARCHAR(1024));
CREATE TABLE IF NOT EXISTS t_メールアドレスマスタ (
  c_メールアドレスコード INT NOT NULL PRIMARY KEY, c_管理名 VARCHAR(255), c_メールアドレス VARCHAR(70),
  c_SMTPサーバー VARCHAR(255), c_POPサーバー VARCHAR(255), c_アカウント VARCHAR(128), c_パスワード VARCHAR(128),
  c_送信アカウント VARCHAR(128), c_送信パスワード VARCHAR(128), c_受信ポート SMALLINT NOT NULL, c_送信ポート SMALLINT NULL,
  c_認証要否フラグ BOOLEAN, c_受信と同じフラグ BOOLEAN, c_送信前に受信フラグ BOOLEAN, c_SPA認証フラグ BOOLEAN,
  c_削除フラグ BOOLEAN, c_受信用メールフラグ BOOLEAN, c_POP_SSlフラグ BOOLEAN, c_POP_APOPフラグ BOOLEAN);
CREATE TABLE IF NOT EXISTS t_メールマスタ (
  c_サポートメールコード INT NOT NULL PRIMARY KEY, c_タイトル VARCHAR(300), c_本文 LONGTEXT,
  c_メール管理名 VARCHAR(256), c_HTMLフラグ BOOLEAN, c_削除フラグ BOOLEAN);
CREATE TABLE IF NOT EXISTS t_メール条件情報 (
  c_メール条件情報コード INT NOT NULL PRIMARY KEY, c_メールアドレスコード INT, c_メールコード INT,
  c_即返信フラグ BOOLEAN, c_フォローメールフラグ BOOLEAN, c_条件優先度 SMALLINT, c_決済方法 VARCHAR(255),
  c_リピート回数 VARCHAR(255), c_商品管理番号 VARCHAR(255), c_注文後日数 SMALLINT, c_無条件フラグ BOOLEAN);
CREATE TABLE IF NOT EXISTS t_メール履歴 (
  c_メール履歴コード INT NOT NULL PRIMARY KEY, c_メールアドレスコード INT, c_送信日時 DATETIME,
  c_宛先 VARCHAR(70), c_タイトル VARCHAR(255), c_本文 LONGTEXT);
