-- Main database of the clinic (WSREC.DBDir, e.g. hisdb): load with `mysql hisdb < src/sql/main.sql`.
-- Only the columns the program reads or writes; blanks are '' (NOT NULL DEFAULT ''), numbers the SQL
-- compares unquoted are numeric. Monthly tables chYYYYMM/laYYYYMM: CALL monthTablesCreate('YYYYMM').
SET NAMES utf8mb4;

CREATE TABLE IF NOT EXISTS doctor (            -- doctors / consulting rooms
  doctor_code     VARCHAR(10)  NOT NULL DEFAULT '',
  doctor_ymd      CHAR(8)      NOT NULL DEFAULT '',   -- valid from
  doctor_jungji   CHAR(8)      NOT NULL DEFAULT '',   -- valid to ('' = still valid)
  doctor_myung    VARCHAR(50)  NOT NULL DEFAULT '',   -- room name
  doctor_name     VARCHAR(50)  NOT NULL DEFAULT '',
  doctor_meonheo  VARCHAR(20)  NOT NULL DEFAULT '',   -- licence
  doctor_tel      VARCHAR(20)  NOT NULL DEFAULT '',
  doctor_kwamok   CHAR(2)      NOT NULL DEFAULT '',   -- department
  doctor_skwamok  CHAR(2)      NOT NULL DEFAULT '',   -- sub-department
  doctor_saup     VARCHAR(2)   NOT NULL DEFAULT '',   -- unit
  PRIMARY KEY (doctor_code, doctor_ymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS member (            -- program users
  user_id       VARCHAR(20) NOT NULL DEFAULT '',
  user_bu       CHAR(2)     NOT NULL DEFAULT '',      -- '06' = doctor
  user_jinchal  VARCHAR(10) NOT NULL DEFAULT '',      -- doctor_code of a doctor user
  PRIMARY KEY (user_id)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS employee (
  emp_userid  VARCHAR(20) NOT NULL DEFAULT '',
  emp_ymd     CHAR(8)     NOT NULL DEFAULT '',
  emp_eymd    CHAR(8)     NOT NULL DEFAULT '',
  emp_tel     VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (emp_userid, emp_ymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS wj (                -- patients; wj_jumin = HEX(AES_ENCRYPT(number, CryptKey))
  wj_chart     VARCHAR(10)  NOT NULL DEFAULT '',
  wj_suname    VARCHAR(50)  NOT NULL DEFAULT '',
  wj_jumin     VARCHAR(100) NOT NULL DEFAULT '',
  wj_enctype   VARCHAR(5)   NOT NULL DEFAULT '',
  wj_sex       CHAR(1)      NOT NULL DEFAULT '',
  wj_birthday  CHAR(8)      NOT NULL DEFAULT '',
  wj_tel       VARCHAR(20)  NOT NULL DEFAULT '',
  wj_hptel     VARCHAR(20)  NOT NULL DEFAULT '',
  wj_post      VARCHAR(10)  NOT NULL DEFAULT '',
  wj_bunji     VARCHAR(100) NOT NULL DEFAULT '',
  wj_juso      VARCHAR(200) NOT NULL DEFAULT '',
  wj_email     VARCHAR(100) NOT NULL DEFAULT '',
  wj_gongje    VARCHAR(20)  NOT NULL DEFAULT '',
  wj_fymd      CHAR(8)      NOT NULL DEFAULT '',
  wj_lymd      CHAR(8)      NOT NULL DEFAULT '',
  wj_chamgo    VARCHAR(200) NOT NULL DEFAULT '',
  wj_kwamok    VARCHAR(4)   NOT NULL DEFAULT '',
  wj_jinchal   VARCHAR(10)  NOT NULL DEFAULT '',
  wj_xray      VARCHAR(5)   NOT NULL DEFAULT '',
  wj_ibdc      VARCHAR(5)   NOT NULL DEFAULT '',
  wj_wedc      VARCHAR(5)   NOT NULL DEFAULT '',
  wj_mansung   VARCHAR(5)   NOT NULL DEFAULT '',
  wj_hanbang   VARCHAR(5)   NOT NULL DEFAULT '',
  wj_ptseq     VARCHAR(20)  NOT NULL DEFAULT '',
  wj_etc1      VARCHAR(50)  NOT NULL DEFAULT '',
  wj_etc2      VARCHAR(50)  NOT NULL DEFAULT '',
  wj_etc3      VARCHAR(50)  NOT NULL DEFAULT '',
  wj_etc6      VARCHAR(50)  NOT NULL DEFAULT '',
  wj_etc7      VARCHAR(50)  NOT NULL DEFAULT '',
  wj_etc8      VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc11     VARCHAR(50)  NOT NULL DEFAULT '',
  PRIMARY KEY (wj_chart),
  KEY (wj_jumin),
  KEY (wj_suname)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS bh (                -- insurance periods of a patient
  bh_chart       VARCHAR(10)  NOT NULL DEFAULT '',
  bh_yuhyung     CHAR(2)      NOT NULL DEFAULT '',
  bh_chymd       CHAR(8)      NOT NULL DEFAULT '',
  bh_saupkiho    VARCHAR(20)  NOT NULL DEFAULT '',
  bh_kwange      VARCHAR(2)   NOT NULL DEFAULT '',
  bh_piboname    VARCHAR(50)  NOT NULL DEFAULT '',
  bh_pibojumin   VARCHAR(100) NOT NULL DEFAULT '',
  bh_enctype     VARCHAR(5)   NOT NULL DEFAULT '',
  bh_jungno      VARCHAR(30)  NOT NULL DEFAULT '',
  bh_jongbl      VARCHAR(10)  NOT NULL DEFAULT '',
  bh_upchemyung  VARCHAR(100) NOT NULL DEFAULT '',
  bh_sagoymd     CHAR(8)      NOT NULL DEFAULT '',
  bh_sungkiho    VARCHAR(20)  NOT NULL DEFAULT '',
  bh_okymd       CHAR(8)      NOT NULL DEFAULT '',
  PRIMARY KEY (bh_chart, bh_yuhyung, bh_chymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS saup (              -- insurers / workplaces (SaupkihoNameSeek2)
  saup_kiho   VARCHAR(20)  NOT NULL DEFAULT '',
  saup_myung  VARCHAR(100) NOT NULL DEFAULT '',
  saup_dc     VARCHAR(5)   NOT NULL DEFAULT '',   -- default discount rate
  PRIMARY KEY (saup_kiho)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS jd (                -- reception
  jd_ymd       CHAR(8)     NOT NULL DEFAULT '',
  jd_time      CHAR(6)     NOT NULL DEFAULT '',
  jd_chart     VARCHAR(10) NOT NULL DEFAULT '',
  jd_jinchal   VARCHAR(10) NOT NULL DEFAULT '',
  jd_saup      VARCHAR(2)  NOT NULL DEFAULT '',
  jd_check     CHAR(1)     NOT NULL DEFAULT '',
  jd_suname    VARCHAR(50) NOT NULL DEFAULT '',
  jd_jumin     VARCHAR(100) NOT NULL DEFAULT '',
  jd_sex       CHAR(1)     NOT NULL DEFAULT '',
  jd_nai       VARCHAR(5)  NOT NULL DEFAULT '',
  jd_boryu     CHAR(1)     NOT NULL DEFAULT '',
  jd_yuhyung   CHAR(2)     NOT NULL DEFAULT '',
  jd_chymd     CHAR(8)     NOT NULL DEFAULT '',
  jd_sayu      VARCHAR(100) NOT NULL DEFAULT '',
  jd_username  VARCHAR(20) NOT NULL DEFAULT '',
  jd_er        VARCHAR(5)  NOT NULL DEFAULT '',
  jd_chojae    VARCHAR(5)  NOT NULL DEFAULT '',
  jd_gongsang  VARCHAR(5)  NOT NULL DEFAULT '',
  jd_yewe      VARCHAR(5)  NOT NULL DEFAULT '',
  jd_etc1      VARCHAR(50) NOT NULL DEFAULT '',
  jd_etc2      VARCHAR(50) NOT NULL DEFAULT '',
  jd_etc3      VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (jd_ymd, jd_chart, jd_yuhyung, jd_jinchal, jd_time)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS sk (                -- diagnosis codes (code without dots)
  sk_code       VARCHAR(10)  NOT NULL DEFAULT '',
  sk_ymd        CHAR(8)      NOT NULL DEFAULT '',
  sk_kormyung   VARCHAR(200) NOT NULL DEFAULT '',
  sk_engmyung   VARCHAR(200) NOT NULL DEFAULT '',
  sk_mansung    VARCHAR(5)   NOT NULL DEFAULT '',
  sk_imperfect  VARCHAR(5)   NOT NULL DEFAULT '',
  sk_etc1       VARCHAR(50)  NOT NULL DEFAULT '',
  PRIMARY KEY (sk_code, sk_ymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS br (                -- code names ('10'+dept+subdept, usage codes, ...)
  br_code   VARCHAR(10)  NOT NULL DEFAULT '',
  br_myung  VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (br_code)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS sung (              -- ingredient names
  sung_code   VARCHAR(20)  NOT NULL DEFAULT '',
  sung_myung  VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (sung_code)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ys (                -- drug / lab / imaging codes
  ys_code     VARCHAR(20) NOT NULL DEFAULT '',
  ys_yakgu    CHAR(1)     NOT NULL DEFAULT '',
  ys_hmcode   VARCHAR(4)  NOT NULL DEFAULT '',
  ys_sungbun  VARCHAR(20) NOT NULL DEFAULT '',
  ys_danwi    VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (ys_code)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS jk (                -- own code -> claim code, by date
  jk_code   VARCHAR(20) NOT NULL DEFAULT '',
  jk_ymd    CHAR(8)     NOT NULL DEFAULT '',
  jk_ycode  VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (jk_code, jk_ymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS mc (                -- imaging codes -> PACS modality (mc_etc1)
  mc_code    VARCHAR(20) NOT NULL DEFAULT '',
  mc_jungji  CHAR(8)     NOT NULL DEFAULT '',
  mc_hmcode  VARCHAR(4)  NOT NULL DEFAULT '',
  mc_etc1    VARCHAR(20) NOT NULL DEFAULT '',
  KEY (mc_code)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ak (                -- imaging accession numbers
  ak_jrauto        INT         NOT NULL DEFAULT 0,
  ak_jyauto        INT         NOT NULL DEFAULT 0,
  ak_chart         VARCHAR(10) NOT NULL DEFAULT '',
  ak_ymd           CHAR(8)     NOT NULL DEFAULT '',
  ak_accessnumber  VARCHAR(64) NOT NULL DEFAULT '',
  KEY (ak_chart, ak_ymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS breport (           -- imaging readings
  bre_jrauto      INT          NOT NULL DEFAULT 0,
  bre_jyauto      INT          NOT NULL DEFAULT 0,
  bre_chart       VARCHAR(10)  NOT NULL DEFAULT '',
  bre_ymd         CHAR(8)      NOT NULL DEFAULT '',
  bre_num         VARCHAR(20)  NOT NULL DEFAULT '',
  bre_dup         INT          NOT NULL DEFAULT 0,
  bre_yscode      VARCHAR(20)  NOT NULL DEFAULT '',
  bre_myung       VARCHAR(200) NOT NULL DEFAULT '',
  bre_result      TEXT         NOT NULL DEFAULT '',
  bre_docname     VARCHAR(50)  NOT NULL DEFAULT '',
  bre_balhangymd  CHAR(8)      NOT NULL DEFAULT '',
  bre_etc1        VARCHAR(20)  NOT NULL DEFAULT '',   -- perform date
  bre_etc2        VARCHAR(20)  NOT NULL DEFAULT '',   -- reading date
  KEY (bre_chart, bre_ymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS tb_hie_fetch (      -- received images (HIE_FETCH_Record)
  C_HIE_FETCH_NO     BIGINT       NOT NULL AUTO_INCREMENT,
  C_TR_YN            CHAR(1)      NOT NULL DEFAULT 'N',
  C_MPI              VARCHAR(64)  NOT NULL DEFAULT '',
  C_ACC_NUM          VARCHAR(64)  NOT NULL DEFAULT '',
  C_KOS_UID          VARCHAR(128) NOT NULL DEFAULT '',
  C_PATIENT_UID      VARCHAR(20)  NOT NULL DEFAULT '',
  C_PATIENT_NM       VARCHAR(50)  NOT NULL DEFAULT '',
  C_PATIENT_SEX      VARCHAR(5)   NOT NULL DEFAULT '',
  C_PATIENT_BDATE    VARCHAR(8)   NOT NULL DEFAULT '',
  C_STUDY_UID        VARCHAR(128) NOT NULL DEFAULT '',
  C_MODALITY         VARCHAR(20)  NOT NULL DEFAULT '',
  C_ERROR_CODE       VARCHAR(20)  NOT NULL DEFAULT '',
  C_ERROR_CONT       TEXT         NOT NULL DEFAULT '',
  C_INSERTED         VARCHAR(14)  NOT NULL DEFAULT '',
  C_UPDATED          VARCHAR(14)  NOT NULL DEFAULT '',
  C_SCHEDULED        VARCHAR(14)  NOT NULL DEFAULT '',
  C_UNIQUEID         VARCHAR(128) NOT NULL DEFAULT '',
  C_DATE             VARCHAR(20)  NOT NULL DEFAULT '',
  C_LABTYPE          VARCHAR(20)  NOT NULL DEFAULT '',
  C_TESTNAME         VARCHAR(200) NOT NULL DEFAULT '',
  C_RESULTVALUE      TEXT         NOT NULL DEFAULT '',
  C_WEBPACSBASEURL   VARCHAR(255) NOT NULL DEFAULT '',
  C_ACCESSIONNUMBER  VARCHAR(64)  NOT NULL DEFAULT '',
  C_ORGANIZATIONOID  VARCHAR(64)  NOT NULL DEFAULT '',
  C_PACSINDEX        VARCHAR(20)  NOT NULL DEFAULT '',
  PRIMARY KEY (C_HIE_FETCH_NO),
  KEY (C_UNIQUEID),
  KEY (C_MPI, C_ACCESSIONNUMBER)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS tb_hie_queue (      -- images queued for upload (HIE_QUEUE_Record)
  C_HIE_QUEUE_NO     BIGINT       NOT NULL AUTO_INCREMENT,
  C_TR_YN            CHAR(1)      NOT NULL DEFAULT 'N',
  C_MPI              VARCHAR(64)  NOT NULL DEFAULT '',
  C_ACC_NUM          VARCHAR(64)  NOT NULL DEFAULT '',
  C_REFERRAL_UID     VARCHAR(128) NOT NULL DEFAULT '',
  C_KOS_UID          VARCHAR(128) NOT NULL DEFAULT '',
  C_READ_READING_DT  VARCHAR(14)  NOT NULL DEFAULT '',
  C_READ_DOCTOR_NM   VARCHAR(50)  NOT NULL DEFAULT '',
  C_PATIENT_UID      VARCHAR(20)  NOT NULL DEFAULT '',
  C_PATIENT_NM       VARCHAR(50)  NOT NULL DEFAULT '',
  C_PATIENT_SEX      VARCHAR(5)   NOT NULL DEFAULT '',
  C_PATIENT_BDATE    VARCHAR(8)   NOT NULL DEFAULT '',
  C_STUDY_UID        VARCHAR(128) NOT NULL DEFAULT '',
  C_ERROR_CODE       VARCHAR(20)  NOT NULL DEFAULT '',
  C_ERROR_CONT       TEXT         NOT NULL DEFAULT '',
  C_REPORT_UID       VARCHAR(128) NOT NULL DEFAULT '',
  C_INSERTED         VARCHAR(14)  NOT NULL DEFAULT '',
  C_UPDATED          VARCHAR(14)  NOT NULL DEFAULT '',
  C_READ_CONN        VARCHAR(255) NOT NULL DEFAULT '',
  PRIMARY KEY (C_HIE_QUEUE_NO),
  KEY (C_MPI, C_ACC_NUM)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS tb_hie_list (       -- sent-document history (hieListRecord)
  Auto          BIGINT       NOT NULL AUTO_INCREMENT,
  Ymd           CHAR(8)      NOT NULL DEFAULT '',
  documentType  VARCHAR(64)  NOT NULL DEFAULT '',
  Nubmer        INT          NOT NULL DEFAULT 0,
  Saup          VARCHAR(2)   NOT NULL DEFAULT '',
  Weibgu        VARCHAR(2)   NOT NULL DEFAULT '',
  Chart         VARCHAR(10)  NOT NULL DEFAULT '',
  Yuhyung       VARCHAR(2)   NOT NULL DEFAULT '',
  Jinchal       VARCHAR(10)  NOT NULL DEFAULT '',
  Suname        VARCHAR(50)  NOT NULL DEFAULT '',
  Sex           VARCHAR(5)   NOT NULL DEFAULT '',
  birthDay      VARCHAR(8)   NOT NULL DEFAULT '',
  inUser        VARCHAR(20)  NOT NULL DEFAULT '',
  inDate        VARCHAR(14)  NOT NULL DEFAULT '',
  Etc1          VARCHAR(200) NOT NULL DEFAULT '',
  Etc2          VARCHAR(200) NOT NULL DEFAULT '',
  Etc3          VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (Auto),
  KEY (documentType, Ymd)
) DEFAULT CHARSET=utf8mb4;

-- Templates of the monthly tables (copied by monthTablesCreate).
CREATE TABLE IF NOT EXISTS tpl_ch (            -- orders: lab (ch_gubun '03'), imaging ('05')
  ch_auto        INT          NOT NULL AUTO_INCREMENT,
  ch_jrauto      INT          NOT NULL DEFAULT 0,
  ch_jyauto      INT          NOT NULL DEFAULT 0,
  ch_gdauto      INT          NOT NULL DEFAULT 0,
  ch_saup        VARCHAR(2)   NOT NULL DEFAULT '',
  ch_chart       VARCHAR(10)  NOT NULL DEFAULT '',
  ch_ymd         CHAR(8)      NOT NULL DEFAULT '',
  ch_gubun       CHAR(2)      NOT NULL DEFAULT '',
  ch_mcodegubun  CHAR(1)      NOT NULL DEFAULT '',
  ch_dc          CHAR(1)      NOT NULL DEFAULT '',
  ch_yscode      VARCHAR(20)  NOT NULL DEFAULT '',
  ch_myung       VARCHAR(200) NOT NULL DEFAULT '',
  ch_submyung    VARCHAR(200) NOT NULL DEFAULT '',
  ch_dup1        INT          NOT NULL DEFAULT 0,
  ch_dup         INT          NOT NULL DEFAULT 0,
  PRIMARY KEY (ch_auto),
  KEY (ch_chart, ch_ymd)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS tpl_la (            -- lab results of a ch row
  la_chauto    INT          NOT NULL DEFAULT 0,
  la_subcode   VARCHAR(20)  NOT NULL DEFAULT '',
  la_submyung  VARCHAR(200) NOT NULL DEFAULT '',
  la_values    VARCHAR(200) NOT NULL DEFAULT '',
  la_jungsang  VARCHAR(200) NOT NULL DEFAULT '',
  KEY (la_chauto)
) DEFAULT CHARSET=utf8mb4;

DROP PROCEDURE IF EXISTS monthTablesCreate;
DELIMITER //
CREATE PROCEDURE monthTablesCreate(IN ym CHAR(6))
BEGIN
  IF ym NOT REGEXP '^[0-9]{6}$' THEN
    SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'monthTablesCreate: ym must be YYYYMM';
  END IF;
  SET @q = CONCAT('CREATE TABLE IF NOT EXISTS ch', ym, ' LIKE tpl_ch');
  PREPARE s FROM @q; EXECUTE s; DEALLOCATE PREPARE s;
  SET @q = CONCAT('CREATE TABLE IF NOT EXISTS la', ym, ' LIKE tpl_la');
  PREPARE s FROM @q; EXECUTE s; DEALLOCATE PREPARE s;
END //
DELIMITER ;
