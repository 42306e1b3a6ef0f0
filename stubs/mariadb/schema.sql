-- Stand-in for the hospital's OCS database server and the vendor's common server (made-up data).
-- One private MariaDB (stubs/mariadb/start.sh, 127.0.0.1:3108, lower_case_table_names=1) plays both hosts:
--   cs2002        the OCS database: ltcdrglist (the monthly long-term-care assessments) and setup (row 171
--                 the encryption mode, rows 083-086 the common server's address, port, user, password);
--                 jalveNex creates its own tables here too (LPBASE, LPILIST, LPIGOOD2, LPISK2, ...).
--   jinryo01      the OCS diagnoses: one table js<yyyymm> per month that has assessments.
--   certification the vendor server's database that ServerConnectMariaDB opens.
--   test          the vendor server's rule table LPBASE (rows: lpbase.sql).
-- Running this file drops and recreates all four databases and the users; seed.sql fills them.

DROP DATABASE IF EXISTS cs2002;
DROP DATABASE IF EXISTS jinryo01;
DROP DATABASE IF EXISTS certification;
DROP DATABASE IF EXISTS test;

CREATE DATABASE cs2002 DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE jinryo01 DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE certification DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE test DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;

-- ---------------------------------------------------------------------------------------------
-- Users. csuser is the OCS login that Read_Setup names (local and OCS connections, both cs2002;
-- the program also reads jinryo01 and creates tables). root from 127.0.0.1 is the common server's
-- login that setup rows 085/086 name for ServerConnectMariaDB. root@localhost stays the
-- socket login that start.sh uses to load these files.
-- ---------------------------------------------------------------------------------------------
DELETE FROM mysql.global_priv WHERE User = '';
CREATE USER IF NOT EXISTS 'csuser'@'%' IDENTIFIED BY 'DB_PASSWORD_PLACEHOLDER';
ALTER USER 'csuser'@'%' IDENTIFIED BY 'DB_PASSWORD_PLACEHOLDER';
CREATE USER IF NOT EXISTS 'csuser'@'localhost' IDENTIFIED BY 'DB_PASSWORD_PLACEHOLDER';
ALTER USER 'csuser'@'localhost' IDENTIFIED BY 'DB_PASSWORD_PLACEHOLDER';
GRANT ALL PRIVILEGES ON *.* TO 'csuser'@'%';
GRANT ALL PRIVILEGES ON *.* TO 'csuser'@'localhost';
CREATE USER IF NOT EXISTS 'root'@'127.0.0.1' IDENTIFIED BY 'SERVER_PASSWORD_PLACEHOLDER';
ALTER USER 'root'@'127.0.0.1' IDENTIFIED BY 'SERVER_PASSWORD_PLACEHOLDER';
GRANT ALL PRIVILEGES ON *.* TO 'root'@'127.0.0.1' WITH GRANT OPTION;
FLUSH PRIVILEGES;

-- ---------------------------------------------------------------------------------------------
-- OCS: cs2002.ltcdrglist, one row per patient assessment. The columns mirror the program's
-- LPILIST (Table_Create "LPIList"): ldl_ + the LPILIST column's suffix, except that ll_symd is
-- ldl_startymd; types as LPILIST's, so every value fits when copied. Text answer codes default
-- to '0' (as LongpatientRecordClear clears them), dates to ''. Besides: ldl_auto (the key that the
-- OCS passes as _ocsKey), ldl_dc (1 = discharged), ldl_yuhyung (07/08 = excluded types),
-- ldl_updateuser and ldl_updatedate (written by frmDetail's Save, yyyymmddhhmmss).
-- Dates are yyyymmdd text. ldl_jumin holds the resident number encrypted as setup row 171 says (H).
-- ---------------------------------------------------------------------------------------------
CREATE TABLE cs2002.ltcdrglist (
    ldl_auto INT NOT NULL AUTO_INCREMENT,
    -- identification
    ldl_chart VARCHAR(8) NOT NULL,
    ldl_ibymd VARCHAR(8) NOT NULL,
    ldl_startymd VARCHAR(8) NOT NULL,
    ldl_wymd VARCHAR(8) NOT NULL,
    ldl_yoyangkiho VARCHAR(8) NOT NULL DEFAULT '',
    ldl_suname VARCHAR(100) NOT NULL,
    ldl_jumin TEXT NOT NULL,
    ldl_sex CHAR(1) DEFAULT '',
    ldl_nai CHAR(3) DEFAULT '',
    ldl_gubun CHAR(1) DEFAULT '',
    ldl_stay CHAR(1) DEFAULT '',
    ldl_career CHAR(1) DEFAULT '0',
    -- blood pressure
    ldl_bphigh INT DEFAULT 0,
    ldl_bplow INT DEFAULT 0,
    -- B consciousness
    ldl_b1 INT DEFAULT 0,
    ldl_b2 CHAR(1) DEFAULT '0',
    -- C cognition and behaviour (C6: MMSE done, score, test date)
    ldl_c1 CHAR(1) DEFAULT '0',
    ldl_c2 CHAR(1) DEFAULT '0',
    ldl_c3 CHAR(1) DEFAULT '0',
    ldl_c4 CHAR(1) DEFAULT '0',
    ldl_c5_a CHAR(1) DEFAULT '0',
    ldl_c5_b CHAR(1) DEFAULT '0',
    ldl_c5_c CHAR(1) DEFAULT '0',
    ldl_c5_d CHAR(1) DEFAULT '0',
    ldl_c5_e CHAR(1) DEFAULT '0',
    ldl_c5_f CHAR(1) DEFAULT '0',
    ldl_c5_g CHAR(1) DEFAULT '0',
    ldl_c5_h CHAR(1) DEFAULT '0',
    ldl_c5_i CHAR(1) DEFAULT '0',
    ldl_c5_j CHAR(1) DEFAULT '0',
    ldl_c5_k CHAR(1) DEFAULT '0',
    ldl_c5_l CHAR(1) DEFAULT '0',
    ldl_c5_m CHAR(1) DEFAULT '0',
    ldl_c5_n CHAR(1) DEFAULT '0',
    ldl_c6_a CHAR(1) DEFAULT '0',
    ldl_c6_b1 INT DEFAULT 0,
    ldl_c6_b2 VARCHAR(8) DEFAULT '',
    -- D activities of daily living (0-4, 8)
    ldl_d1 INT DEFAULT 0,
    ldl_d2 INT DEFAULT 0,
    ldl_d3 INT DEFAULT 0,
    ldl_d4 INT DEFAULT 0,
    ldl_d5 INT DEFAULT 0,
    ldl_d6 INT DEFAULT 0,
    ldl_d7 INT DEFAULT 0,
    ldl_d8 INT DEFAULT 0,
    ldl_d9 INT DEFAULT 0,
    ldl_d10 INT DEFAULT 0,
    ldl_d11 INT DEFAULT 0,
    ldl_d12_a INT DEFAULT 0,
    ldl_d12_b INT DEFAULT 0,
    ldl_d12_c INT DEFAULT 0,
    -- E continence
    ldl_e1 INT DEFAULT 0,
    ldl_e2 INT DEFAULT 0,
    ldl_e3_a INT DEFAULT 0,
    ldl_e3_b INT DEFAULT 0,
    ldl_e3_c INT DEFAULT 0,
    ldl_e3_d INT DEFAULT 0,
    ldl_e3_e INT DEFAULT 0,
    ldl_e3_f INT DEFAULT 0,
    ldl_e3_g INT DEFAULT 0,
    ldl_e3_h INT DEFAULT 0,
    -- F diseases (F1A: diabetes; F1A2: HbA1c done, value, test date)
    ldl_f1_a INT DEFAULT 0,
    ldl_f1_a1_a CHAR(1) DEFAULT '0',
    ldl_f1_a1_b1 INT DEFAULT 0,
    ldl_f1_a1_b2 INT DEFAULT 0,
    ldl_f1_a2_a CHAR(1) DEFAULT '0',
    ldl_f1_a2_b1 FLOAT DEFAULT 0,
    ldl_f1_a2_b2 VARCHAR(8) DEFAULT '',
    ldl_f1_b INT DEFAULT 0,
    ldl_f1_c INT DEFAULT 0,
    ldl_f1_d INT DEFAULT 0,
    ldl_f1_e INT DEFAULT 0,
    ldl_f1_f INT DEFAULT 0,
    ldl_f1_g INT DEFAULT 0,
    ldl_f1_h INT DEFAULT 0,
    ldl_f1_i INT DEFAULT 0,
    ldl_f1_j INT DEFAULT 0,
    ldl_f1_k INT DEFAULT 0,
    ldl_f1_l INT DEFAULT 0,
    ldl_f1_m INT DEFAULT 0,
    ldl_f1_n INT DEFAULT 0,
    ldl_f1_o INT DEFAULT 0,
    ldl_f1_p INT DEFAULT 0,
    ldl_f1_q INT DEFAULT 0,
    ldl_f1_r INT DEFAULT 0,
    ldl_f1_s INT DEFAULT 0,
    ldl_f1_t INT DEFAULT 0,
    ldl_f1_u INT DEFAULT 0,
    ldl_f1_v INT DEFAULT 0,
    ldl_f1_w INT DEFAULT 0,
    ldl_f2_a INT DEFAULT 0,
    ldl_f2_b INT DEFAULT 0,
    ldl_f2_c INT DEFAULT 0,
    ldl_f2_d INT DEFAULT 0,
    ldl_f2_e INT DEFAULT 0,
    ldl_f2_f INT DEFAULT 0,
    ldl_f2_g INT DEFAULT 0,
    ldl_f2_h INT DEFAULT 0,
    -- G pain and other symptoms
    ldl_g1_a INT DEFAULT 0,
    ldl_g1_b INT DEFAULT 0,
    ldl_g1_c INT DEFAULT 0,
    ldl_g1_d INT DEFAULT 0,
    ldl_g1_e INT DEFAULT 0,
    ldl_g2_a INT DEFAULT 0,
    ldl_g2_b INT DEFAULT 0,
    ldl_g2_c INT DEFAULT 0,
    ldl_g3_a INT DEFAULT 0,
    ldl_g3_b INT DEFAULT 0,
    ldl_g4 INT DEFAULT 0,
    -- H nutrition (H21: weighed, weight kg, weighing date)
    ldl_h1 INT DEFAULT 0,
    ldl_h21_a INT DEFAULT 0,
    ldl_h21_b1 FLOAT DEFAULT 0,
    ldl_h21_b2 VARCHAR(8) DEFAULT '',
    ldl_h22 INT DEFAULT 0,
    ldl_h3_a INT DEFAULT 0,
    ldl_h3_b INT DEFAULT 0,
    ldl_h4_a INT DEFAULT 0,
    ldl_h4_b INT DEFAULT 0,
    -- I skin (I1A1-A4: pressure sores by stage)
    ldl_i1_a1 CHAR(2) DEFAULT '0',
    ldl_i1_a2 CHAR(2) DEFAULT '0',
    ldl_i1_a3 CHAR(2) DEFAULT '0',
    ldl_i1_a4 CHAR(2) DEFAULT '0',
    ldl_i1_b1 CHAR(2) DEFAULT '0',
    ldl_i1_b2 CHAR(2) DEFAULT '0',
    ldl_i1_b3 CHAR(2) DEFAULT '0',
    ldl_i1_b4 CHAR(2) DEFAULT '0',
    ldl_i2_a INT DEFAULT 0,
    ldl_i2_b VARCHAR(8) DEFAULT '',
    ldl_i3 INT DEFAULT 0,
    ldl_i4_a INT DEFAULT 0,
    ldl_i4_b INT DEFAULT 0,
    ldl_i4_b1 INT DEFAULT 0,
    ldl_i4_b2 INT DEFAULT 0,
    ldl_i4_c INT DEFAULT 0,
    ldl_i4_d INT DEFAULT 0,
    ldl_i4_e INT DEFAULT 0,
    ldl_i5_a INT DEFAULT 0,
    ldl_i5_b INT DEFAULT 0,
    ldl_i5_c INT DEFAULT 0,
    ldl_i5_d INT DEFAULT 0,
    ldl_i5_d1 INT DEFAULT 0,
    ldl_i5_d2 INT DEFAULT 0,
    ldl_i5_e INT DEFAULT 0,
    ldl_i5_e1 INT DEFAULT 0,
    ldl_i5_e2 INT DEFAULT 0,
    ldl_i5_f INT DEFAULT 0,
    ldl_i5_g INT DEFAULT 0,
    -- J
    ldl_j1 INT DEFAULT 0,
    -- K treatments
    ldl_k1_a INT DEFAULT 0,
    ldl_k1_b INT DEFAULT 0,
    ldl_k1_c INT DEFAULT 0,
    ldl_k1_d INT DEFAULT 0,
    ldl_k1_e INT DEFAULT 0,
    ldl_k1_f INT DEFAULT 0,
    ldl_k1_g INT DEFAULT 0,
    ldl_k1_h INT DEFAULT 0,
    ldl_k1_i INT DEFAULT 0,
    ldl_k1_j INT DEFAULT 0,
    ldl_k1_k INT DEFAULT 0,
    ldl_k1_l INT DEFAULT 0,
    ldl_k2 INT DEFAULT 0,
    -- patient group, ADL score (newADLGaesan of D5, D6, D8, D10), status mirror
    ldl_sucode VARCHAR(20) DEFAULT '',
    ldl_adl INT DEFAULT 0,
    ldl_status1 CHAR(2) DEFAULT '',
    ldl_status2 CHAR(2) DEFAULT '',
    -- OCS bookkeeping
    ldl_dc CHAR(1) NOT NULL DEFAULT '0',
    ldl_yuhyung CHAR(2) NOT NULL DEFAULT '01',
    ldl_updateuser VARCHAR(20) DEFAULT '',
    ldl_updatedate VARCHAR(14) DEFAULT '',
    PRIMARY KEY (ldl_auto),
    INDEX ltcdrglist_month (ldl_startymd, ldl_chart),
    INDEX ltcdrglist_patient (ldl_chart, ldl_ibymd, ldl_startymd, ldl_wymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- OCS settings: DBEncryptType reads su_kwamok '00', su_no 083-086 and 171.
CREATE TABLE cs2002.setup (
    su_kwamok CHAR(2) NOT NULL,
    su_no CHAR(3) NOT NULL,
    su_value VARCHAR(255) DEFAULT '',
    PRIMARY KEY (su_kwamok, su_no)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- ---------------------------------------------------------------------------------------------
-- OCS diagnoses, one table per month (skData_insert reads jinryo01.js<yyyymm> where js_weibgu = '1'
-- and copies js_ymd, js_skcode, js_specialcode into LPISK2: lk_skcode is VARCHAR(6),
-- lk_specialcode VARCHAR(4)).
-- ---------------------------------------------------------------------------------------------
CREATE TABLE jinryo01.js202510 (
    js_chart VARCHAR(8) NOT NULL,
    js_ymd VARCHAR(8) NOT NULL,
    js_weibgu CHAR(1) NOT NULL DEFAULT '1',
    js_skcode VARCHAR(6) NOT NULL,
    js_specialcode VARCHAR(4) DEFAULT '',
    PRIMARY KEY (js_chart, js_ymd, js_skcode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE jinryo01.js202511 LIKE jinryo01.js202510;

-- ---------------------------------------------------------------------------------------------
-- Vendor's common server: test.LPBASE, the rule table that LpBaseCreate copies into cs2002.lpbase
-- column by column (the same 22 columns as the program's own CREATE TABLE lpbase). Its rows are
-- lpbase.sql. LpBaseCreate pastes each value between single quotes unescaped, so no value may
-- contain a single quote or a backslash.
-- ---------------------------------------------------------------------------------------------
CREATE TABLE test.LPBASE (
    lb_index CHAR(2) NOT NULL,
    lb_index2 CHAR(2) NOT NULL,
    lb_myung VARCHAR(255) DEFAULT ' ',
    lb_sql VARCHAR(255) DEFAULT ' ',
    lb_comment VARCHAR(255) DEFAULT ' ',
    lb_info TEXT,
    lb_col1 VARCHAR(255) DEFAULT ' ',
    lb_col2 VARCHAR(255) DEFAULT ' ',
    lb_col3 VARCHAR(255) DEFAULT ' ',
    lb_col4 VARCHAR(255) DEFAULT ' ',
    lb_col5 VARCHAR(255) DEFAULT ' ',
    lb_col6 VARCHAR(255) DEFAULT ' ',
    lb_col7 VARCHAR(255) DEFAULT ' ',
    lb_col8 VARCHAR(255) DEFAULT ' ',
    lb_col9 VARCHAR(255) DEFAULT ' ',
    lb_col10 VARCHAR(255) DEFAULT ' ',
    lb_col11 VARCHAR(255) DEFAULT ' ',
    lb_col12 VARCHAR(255) DEFAULT ' ',
    lb_col13 VARCHAR(255) DEFAULT ' ',
    lb_col14 VARCHAR(255) DEFAULT ' ',
    lb_col15 VARCHAR(255) DEFAULT ' ',
    lb_visible CHAR(1) DEFAULT '0',
    PRIMARY KEY (lb_index, lb_index2)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
