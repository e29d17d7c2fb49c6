-- Remote database `mydb` (accounts, licences, functions, coupons, mall types, import patterns).
-- Column order follows cl_rootData's enums, which also give the SELECT lists.
CREATE TABLE IF NOT EXISTS t_userMas (
  c_userCode INT NOT NULL PRIMARY KEY,
  c_copoName VARCHAR(128), c_satffName VARCHAR(64), c_mailAdrr VARCHAR(128), c_zipCode VARCHAR(10),
  c_adrr VARCHAR(300), c_tel VARCHAR(20), c_pass VARCHAR(64),
  c_enabFlag VARCHAR(5), c_delFlag VARCHAR(5), c_authString VARCHAR(32),
  c_satffNameRpi VARCHAR(64) NULL, c_adrr2 VARCHAR(300), c_privenoMail VARCHAR(128) NULL, c_privenoPass VARCHAR(16) NULL
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS t_accountMas (
  c_accountCode INT NOT NULL PRIMARY KEY, c_userCode INT, c_funcCode INT,
  c_startDay DATETIME, c_endDay DATETIME, c_enabFlag TINYINT(1)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS t_funcMas (
  c_funcCode INT NOT NULL PRIMARY KEY, c_funcName VARCHAR(128), c_iniCost INT, c_monthlyCost INT
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS t_importPattern (
  c_importPatternCode INT NOT NULL PRIMARY KEY, c_mallTypeCode INT, c_patternName VARCHAR(128), c_priority INT,
  c_pattern TEXT,
  c_storeNameFlag VARCHAR(5), c_orderNumberFlag VARCHAR(5), c_orderDayTimeFlag VARCHAR(5), c_custNameFlag VARCHAR(5),
  c_custNameRupiFlag VARCHAR(5), c_zipCodeFlag VARCHAR(5), c_adrrFlag VARCHAR(5), c_telFlag VARCHAR(5),
  c_paymentMethodFlag VARCHAR(5), c_deliveryMethodFlag VARCHAR(5), c_itemPartFlag VARCHAR(5), c_itemManagNumFlag VARCHAR(5),
  c_itemNameFlag VARCHAR(5), c_itemPliceFlag VARCHAR(5), c_itemQuantityFlag VARCHAR(5),
  c_patGroupName VARCHAR(64), c_judgeMallFlag VARCHAR(5)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS t_mallTypeMas (
  c_mallTypeCode INT NOT NULL PRIMARY KEY, c_mallCode VARCHAR(64)
) DEFAULT CHARSET=utf8mb4;

-- c_cupoCont: the coupon's description shown in the purchase screen
CREATE TABLE IF NOT EXISTS t_couponMas (
  c_couponMasCode INT NOT NULL PRIMARY KEY, c_couponCode VARCHAR(32), c_disCountPlice INT NULL, c_setPlice INT NULL,
  c_PercentPlice INT NULL, c_cretoer VARCHAR(64), c_creDay DATETIME, c_delFlag VARCHAR(5),
  c_enbTimeStart DATETIME, c_enbTimeEnd DATETIME, c_rectur VARCHAR(64), c_cupoCont VARCHAR(256)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS t_request (
  c_requestCode INT NOT NULL PRIMARY KEY, c_userCode INT, c_requestDay DATETIME, c_mailSendFlag VARCHAR(5),
  c_requestPlice INT, c_paydFlag VARCHAR(5), c_couponMasCode VARCHAR(32)
) DEFAULT CHARSET=utf8mb4;

-- Seed data. Function 1 is the repeat analysis. No user and no licence.
INSERT IGNORE INTO t_funcMas VALUES (1, 'リピート分析', 5000, 3000);
INSERT IGNORE INTO t_mallTypeMas VALUES (1, '楽天市場');
INSERT IGNORE INTO t_couponMas VALUES
 (1, 'OFF1000', 1000, NULL, NULL, 'seed', '2024-01-01', 'false', '2024-01-01', '2099-12-31', '', '1,000円割引クーポン'),
 (2, 'SET5000', NULL, 5000, NULL, 'seed', '2024-01-01', 'false', '2024-01-01', '2099-12-31', '', '5,000円でご利用いただけるクーポン'),
 (3, 'PER10', NULL, NULL, 10, 'seed', '2024-01-01', 'false', '2024-01-01', '2099-12-31', '', '10％OFFクーポン');

-- Import patterns of mall type 1: one row a field, its flag 'true', the value in group v.
INSERT IGNORE INTO t_importPattern VALUES
 (1, 1, '店舗名', 0, '\\[店舗名\\][ \\t]*(?<v>[^\\r\\n]+)', 'true','false','false','false','false','false','false','false','false','false','false','false','false','false','false', 'v', 'false'),
 (2, 1, '受注番号', 0, '\\[受注番号\\][ \\t]*(?<v>[0-9\\-]+)', 'false','true','false','false','false','false','false','false','false','false','false','false','false','false','false', 'v', 'false'),
 (3, 1, '注文日時', 0, '\\[日時\\][ \\t]*(?<v>\\d{4}-\\d{2}-\\d{2} \\d{2}:\\d{2}(:\\d{2})?)', 'false','false','true','false','false','false','false','false','false','false','false','false','false','false','false', 'v', 'false'),
 (4, 1, '注文者', 0, '\\[注文者\\][ \\t]*(?<v>[^\\r\\n]+?)[ \\t]*様', 'false','false','false','true','false','false','false','false','false','false','false','false','false','false','false', 'v', 'false'),
 (5, 1, 'フリガナ', 0, '\\[フリガナ\\][ \\t]*(?<v>[^\\r\\n]+)', 'false','false','false','false','true','false','false','false','false','false','false','false','false','false','false', 'v', 'false'),
 (6, 1, '郵便番号', 0, '\\[郵便番号\\][ \\t]*(?<v>[0-9\\-]+)', 'false','false','false','false','false','true','false','false','false','false','false','false','false','false','false', 'v', 'false'),
 (7, 1, '住所', 0, '\\[住所\\][ \\t]*(?<v>[^\\r\\n]+)', 'false','false','false','false','false','false','true','false','false','false','false','false','false','false','false', 'v', 'false'),
 (8, 1, '電話番号', 0, '\\[電話番号\\][ \\t]*(?<v>[0-9\\-]+)', 'false','false','false','false','false','false','false','true','false','false','false','false','false','false','false', 'v', 'false'),
 (9, 1, '支払方法', 0, '\\[支払方法\\][ \\t]*(?<v>[^\\r\\n]+)', 'false','false','false','false','false','false','false','false','true','false','false','false','false','false','false', 'v', 'false'),
 (10, 1, '商品', 0, '\\[商品\\][ \\t]*\\r?\\n(?<v>.*?)\\r?\\n\\[商品ここまで\\]', 'false','false','false','false','false','false','false','false','false','false','true','false','false','false','false', 'v', 'false'),
 (11, 1, '価格', 0, '価格[ \\t]*(?<v>[\\d,]+)\\(円\\)', 'false','false','false','false','false','false','false','false','false','false','false','false','false','true','false', 'v', 'false'),
 (12, 1, '数量', 0, 'x[ \\t]*(?<v>\\d+)\\(個\\)', 'false','false','false','false','false','false','false','false','false','false','false','false','false','false','true', 'v', 'false');
