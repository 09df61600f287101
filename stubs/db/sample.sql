-- Sample rows the rest of the hospital system would hold: users, doctors, codes, one patient with an
-- insurance row, and a visit dated today (diagnosis, prescription, lab with results, X-ray with
-- accession number and reading) in this month's tables, made by monthTablesCreate.
-- Load after src/sql/main.sql (into hisdb) and src/sql/jinryo.sql (into hisjinryo1):
--   mysql --default-character-set=utf8mb4 < stubs/db/sample.sql
-- Resident numbers are stored as HEX(AES_ENCRYPT(number, key)) with key 'garbeRix-key': the program's
-- setting CryptKey must be garbeRix-key (App.config). Re-running replaces the sample rows.
SET NAMES utf8mb4;
SET @cryptKey = 'garbeRix-key';
SET @ym = DATE_FORMAT(NOW(), '%Y%m');
SET @ymd = DATE_FORMAT(NOW(), '%Y%m%d');
SET @chart = '00000001';

USE hisdb;

REPLACE INTO member (user_id, user_bu, user_jinchal) VALUES
  ('admin', '06', '01'),                               -- doctor user (room 01)
  ('nurse1', '03', '');                                -- non-doctor user

REPLACE INTO doctor (doctor_code, doctor_ymd, doctor_jungji, doctor_myung, doctor_name, doctor_meonheo, doctor_tel, doctor_kwamok, doctor_skwamok, doctor_saup) VALUES
  ('01', '20000101', '', '내과1진료실', '김진료', '12345', '02-000-0001', '01', '00', '1'),
  ('02', '20000101', '', '외과진료실', '이수술', '23456', '02-000-0002', '04', '00', '1');

REPLACE INTO employee (emp_userid, emp_ymd, emp_eymd, emp_tel) VALUES
  ('admin', '20000101', '99991231', '010-1111-2222'),
  ('nurse1', '20000101', '99991231', '010-3333-4444');

REPLACE INTO wj (wj_chart, wj_suname, wj_jumin, wj_enctype, wj_sex, wj_birthday, wj_tel, wj_hptel, wj_post, wj_bunji, wj_juso, wj_email, wj_fymd, wj_lymd, wj_kwamok, wj_jinchal, wj_mansung)
  VALUES (@chart, '홍길동', HEX(AES_ENCRYPT('8001011234567', @cryptKey)), '1', 'M', '19800101', '02-123-4567', '01012345678',
          '04524', '101호', '서울특별시 중구 세종대로 110', 'hong@example.com', '20200101', @ymd, '01', '01', '1');

REPLACE INTO bh (bh_chart, bh_yuhyung, bh_chymd, bh_saupkiho, bh_kwange, bh_piboname, bh_pibojumin, bh_enctype, bh_jungno)
  VALUES (@chart, '01', '20200101', '11223344', '1', '홍길동', HEX(AES_ENCRYPT('8001011234567', @cryptKey)), '1', '12345678901');

REPLACE INTO saup (saup_kiho, saup_myung, saup_dc) VALUES ('11223344', '가비릭스상사', '');

REPLACE INTO sk (sk_code, sk_ymd, sk_kormyung, sk_engmyung) VALUES
  ('J00', '20000101', '급성 비인두염[감기]', 'Acute nasopharyngitis [common cold]'),
  ('I10', '20000101', '본태성(일차성) 고혈압', 'Essential (primary) hypertension');

REPLACE INTO br (br_code, br_myung) VALUES
  ('100100', '내과'), ('100400', '외과'), ('101100', '소아청소년과'), ('102300', '가정의학과'),
  ('0401', '1일 3회 식후 30분');                       -- usage of an oral drug (hcode 03 + usage 01)

REPLACE INTO ys (ys_code, ys_yakgu, ys_hmcode, ys_sungbun, ys_danwi) VALUES
  ('TYL500', '3', '0301', '110701ATB', '정'),          -- drug (ys_yakgu >= '3')
  ('B1010',  '1', '0901', '', ''),                     -- lab: complete blood count
  ('G2101',  '1', '1001', '', '');                     -- imaging: chest X-ray

REPLACE INTO sung (sung_code, sung_myung) VALUES ('110701ATB', 'acetaminophen 500mg');

REPLACE INTO jk (jk_code, jk_ymd, jk_ycode) VALUES
  ('TYL500', '20000101', '645301220'),                 -- EDI codes
  ('B1010',  '20000101', 'B10100'),
  ('G2101',  '20000101', 'G21010');

DELETE FROM mc WHERE mc_code = 'G2101';
INSERT INTO mc (mc_code, mc_jungji, mc_hmcode, mc_etc1) VALUES ('G2101', '', '1001', 'CR');

-- This month's tables in both databases.
CALL hisdb.monthTablesCreate(@ym);
CALL hisjinryo1.monthTablesCreate(@ym);

-- Today's visit of the sample patient in unit 1 (database hisjinryo1). Earlier sample rows of today go first.
SET @q = CONCAT('DELETE FROM hisjinryo1.jr', @ym, ' WHERE jr_chart = ? AND jr_ymd = ?');
PREPARE s FROM @q; EXECUTE s USING @chart, @ymd; DEALLOCATE PREPARE s;
SET @q = CONCAT('DELETE FROM hisjinryo1.js', @ym, ' WHERE js_chart = ? AND js_ymd = ?');
PREPARE s FROM @q; EXECUTE s USING @chart, @ymd; DEALLOCATE PREPARE s;
SET @q = CONCAT('DELETE FROM hisjinryo1.jy', @ym, ' WHERE jy_chart = ? AND jy_ymd = ?');
PREPARE s FROM @q; EXECUTE s USING @chart, @ymd; DEALLOCATE PREPARE s;
SET @q = CONCAT('DELETE la FROM hisdb.la', @ym, ' la JOIN hisdb.ch', @ym, ' ch ON ch.ch_auto = la.la_chauto WHERE ch.ch_chart = ? AND ch.ch_ymd = ?');
PREPARE s FROM @q; EXECUTE s USING @chart, @ymd; DEALLOCATE PREPARE s;
SET @q = CONCAT('DELETE FROM hisdb.ch', @ym, ' WHERE ch_chart = ? AND ch_ymd = ?');
PREPARE s FROM @q; EXECUTE s USING @chart, @ymd; DEALLOCATE PREPARE s;
DELETE FROM ak WHERE ak_chart = @chart AND ak_ymd = @ymd;
DELETE FROM breport WHERE bre_chart = @chart AND bre_ymd = @ymd;

SET @q = CONCAT('INSERT INTO hisjinryo1.jr', @ym, ' (jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_jinchal, jr_ymd, jr_suname, jr_sex, jr_age, jr_dc)',
                ' VALUES (''1'', ''0'', ?, ''01'', ''01'', ?, ''홍길동'', ''M'', ?, '''')');
SET @age = TIMESTAMPDIFF(YEAR, '1980-01-01', CURDATE());
PREPARE s FROM @q; EXECUTE s USING @chart, @ymd, @age; DEALLOCATE PREPARE s;
SET @jrAuto = LAST_INSERT_ID();

SET @q = CONCAT('INSERT INTO hisjinryo1.js', @ym, ' (js_saup, js_weibgu, js_chart, js_yuhyung, js_jinchal, js_ymd, js_symd, js_dup, js_skcode, js_etc4)',
                ' VALUES (''1'', ''0'', ?, ''01'', ''01'', ?, ?, 1, ''J00'', ''''), (''1'', ''0'', ?, ''01'', ''01'', ?, ?, 2, ''I10'', '''')');
PREPARE s FROM @q; EXECUTE s USING @chart, @ymd, @ymd, @chart, @ymd, @ymd; DEALLOCATE PREPARE s;

-- Prescription (oral drug, hcode 03), plus the lab (09) and imaging (10) items the orders below belong to.
SET @q = CONCAT('INSERT INTO hisjinryo1.jy', @ym, ' (jy_jrauto, jy_chart, jy_ymd, jy_yscode, jy_myung, jy_hcode, jy_mcode, jy_dc, jy_ilto, jy_htoyak, jy_haesu, jy_chongto, jy_yongbup, jy_wecode)',
                ' VALUES (?, ?, ?, ?, ?, ?, ?, '''', ?, ?, ?, ?, ?, '''')');
PREPARE s FROM @q;
SET @c = 'TYL500', @n = '타이레놀정500mg', @h = '03', @m = '01', @ilto = 3, @toyak = 1, @haesu = 3, @chongto = 3, @yb = '01';
EXECUTE s USING @jrAuto, @chart, @ymd, @c, @n, @h, @m, @ilto, @toyak, @haesu, @chongto, @yb;
SET @c = 'B1010', @n = '일반혈액검사(CBC)', @h = '09', @m = '01', @ilto = 1, @toyak = 1, @haesu = 1, @chongto = 1, @yb = '';
EXECUTE s USING @jrAuto, @chart, @ymd, @c, @n, @h, @m, @ilto, @toyak, @haesu, @chongto, @yb;
SET @labJyAuto = LAST_INSERT_ID();
SET @c = 'G2101', @n = '흉부 단순촬영(PA)', @h = '10', @m = '01';
EXECUTE s USING @jrAuto, @chart, @ymd, @c, @n, @h, @m, @ilto, @toyak, @haesu, @chongto, @yb;
SET @xrayJyAuto = LAST_INSERT_ID();
DEALLOCATE PREPARE s;

-- Lab order (ch_gubun '03') with two results, and the X-ray order (ch_gubun '05', reading number in ch_submyung).
SET @q = CONCAT('INSERT INTO hisdb.ch', @ym, ' (ch_jrauto, ch_jyauto, ch_gdauto, ch_saup, ch_chart, ch_ymd, ch_gubun, ch_mcodegubun, ch_dc, ch_yscode, ch_myung, ch_submyung, ch_dup1, ch_dup)',
                ' VALUES (?, ?, 0, ''1'', ?, ?, ?, ?, '''', ?, ?, ?, 1, 1)');
PREPARE s FROM @q;
SET @g = '03', @mg = '', @c = 'B1010', @n = '일반혈액검사(CBC)', @sub = '';
EXECUTE s USING @jrAuto, @labJyAuto, @chart, @ymd, @g, @mg, @c, @n, @sub;
SET @labChAuto = LAST_INSERT_ID();
SET @g = '05', @mg = 'M', @c = 'G2101', @n = '흉부 단순촬영(PA)', @sub = '0001';
EXECUTE s USING @jrAuto, @xrayJyAuto, @chart, @ymd, @g, @mg, @c, @n, @sub;
DEALLOCATE PREPARE s;

SET @q = CONCAT('INSERT INTO hisdb.la', @ym, ' (la_chauto, la_subcode, la_submyung, la_values, la_jungsang) VALUES',
                ' (?, ''WBC'', ''백혈구(WBC)'', ''6.8'', ''4.0~10.0''), (?, ''HGB'', ''혈색소(Hb)'', ''14.2'', ''13.0~17.0'')');
PREPARE s FROM @q; EXECUTE s USING @labChAuto, @labChAuto; DEALLOCATE PREPARE s;

INSERT INTO ak (ak_jrauto, ak_jyauto, ak_chart, ak_ymd, ak_accessnumber)
  VALUES (@jrAuto, @xrayJyAuto, @chart, @ymd, CONCAT(@ymd, '0001'));

INSERT INTO breport (bre_jrauto, bre_jyauto, bre_chart, bre_ymd, bre_num, bre_dup, bre_yscode, bre_myung, bre_result, bre_docname, bre_balhangymd, bre_etc1, bre_etc2)
  VALUES (@jrAuto, @xrayJyAuto, @chart, @ymd, '0001', 1, 'G2101', '흉부 단순촬영(PA)', '양측 폐야 깨끗함. 특이 소견 없음.', '박판독', @ymd, '', '');
