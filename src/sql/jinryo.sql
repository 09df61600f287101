-- Per-unit visit database (WSREC.JinryoDir & unit, e.g. hisjinryo1): load with
-- `mysql hisjinryo1 < src/sql/jinryo.sql`. Monthly tables jrYYYYMM/jsYYYYMM/jyYYYYMM are made from the
-- templates by CALL monthTablesCreate('YYYYMM'). Blanks are '' (NOT NULL DEFAULT '').
SET NAMES utf8mb4;

CREATE TABLE IF NOT EXISTS tpl_jr (            -- visits
  jr_auto     INT          NOT NULL AUTO_INCREMENT,
  jr_saup     VARCHAR(2)   NOT NULL DEFAULT '',
  jr_weibgu   CHAR(1)      NOT NULL DEFAULT '',   -- '1' = inpatient
  jr_chart    VARCHAR(10)  NOT NULL DEFAULT '',
  jr_yuhyung  CHAR(2)      NOT NULL DEFAULT '',
  jr_jinchal  VARCHAR(10)  NOT NULL DEFAULT '',
  jr_ymd      CHAR(8)      NOT NULL DEFAULT '',
  jr_suname   VARCHAR(50)  NOT NULL DEFAULT '',
  jr_sex      CHAR(1)      NOT NULL DEFAULT '',
  jr_age      INT          NOT NULL DEFAULT 0,
  jr_dc       CHAR(1)      NOT NULL DEFAULT '',   -- '1' = cancelled
  PRIMARY KEY (jr_auto),
  KEY (jr_chart, jr_ymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS tpl_js (            -- diagnoses of a visit
  js_saup     VARCHAR(2)   NOT NULL DEFAULT '',
  js_weibgu   CHAR(1)      NOT NULL DEFAULT '',
  js_chart    VARCHAR(10)  NOT NULL DEFAULT '',
  js_yuhyung  CHAR(2)      NOT NULL DEFAULT '',
  js_jinchal  VARCHAR(10)  NOT NULL DEFAULT '',
  js_ymd      CHAR(8)      NOT NULL DEFAULT '',
  js_symd     CHAR(8)      NOT NULL DEFAULT '',   -- diagnosis date
  js_dup      INT          NOT NULL DEFAULT 0,
  js_skcode   VARCHAR(10)  NOT NULL DEFAULT '',
  js_etc4     VARCHAR(200) NOT NULL DEFAULT '',   -- name as written
  KEY (js_chart, js_ymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS tpl_jy (            -- prescriptions of a visit (ys in the main database)
  jy_auto     INT          NOT NULL AUTO_INCREMENT,
  jy_jrauto   INT          NOT NULL DEFAULT 0,
  jy_chart    VARCHAR(10)  NOT NULL DEFAULT '',
  jy_ymd      CHAR(8)      NOT NULL DEFAULT '',
  jy_yscode   VARCHAR(20)  NOT NULL DEFAULT '',
  jy_myung    VARCHAR(200) NOT NULL DEFAULT '',
  jy_hcode    CHAR(2)      NOT NULL DEFAULT '',   -- '03' oral, '04' injection, ...
  jy_mcode    CHAR(2)      NOT NULL DEFAULT '',
  jy_dc       CHAR(1)      NOT NULL DEFAULT '',
  jy_ilto     DOUBLE       NOT NULL DEFAULT 0,
  jy_htoyak   DOUBLE       NOT NULL DEFAULT 0,
  jy_haesu    INT          NOT NULL DEFAULT 0,
  jy_chongto  INT          NOT NULL DEFAULT 0,
  jy_yongbup  VARCHAR(10)  NOT NULL DEFAULT '',
  jy_wecode   VARCHAR(10)  NOT NULL DEFAULT '',
  PRIMARY KEY (jy_auto),
  KEY (jy_jrauto)
) DEFAULT CHARSET=utf8mb4;

DROP PROCEDURE IF EXISTS monthTablesCreate;
DELIMITER //
CREATE PROCEDURE monthTablesCreate(IN ym CHAR(6))
BEGIN
  IF ym NOT REGEXP '^[0-9]{6}$' THEN
    SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'monthTablesCreate: ym must be YYYYMM';
  END IF;
  SET @q = CONCAT('CREATE TABLE IF NOT EXISTS jr', ym, ' LIKE tpl_jr');
  PREPARE s FROM @q; EXECUTE s; DEALLOCATE PREPARE s;
  SET @q = CONCAT('CREATE TABLE IF NOT EXISTS js', ym, ' LIKE tpl_js');
  PREPARE s FROM @q; EXECUTE s; DEALLOCATE PREPARE s;
  SET @q = CONCAT('CREATE TABLE IF NOT EXISTS jy', ym, ' LIKE tpl_jy');
  PREPARE s FROM @q; EXECUTE s; DEALLOCATE PREPARE s;
END //
DELIMITER ;
