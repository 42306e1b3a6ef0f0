-- Stand-in for the hospital's OCS database server and the vendor's common server (made-up data).
-- Seed rows for the databases that schema.sql creates: the OCS settings (cs2002.setup), two months of
-- long-term-care assessments (cs2002.ltcdrglist, October and November 2025) and their diagnoses
-- (jinryo01.js202510, js202511). Every person, number and answer here is invented.
--
-- ldl_jumin holds the resident number encrypted as setup row 171 says (H): AES-256-CBC with the key
-- SHA-256(modCommon.clickencKey), a random 16-byte IV in front, PKCS7, Base64 (as the stand-in
-- clsCryption.encryptFromHiraEncryption). Each row was encrypted on its own, so one person's two
-- months carry different ciphertexts of the same number.
--
-- Who is meant to trigger what (November, compared with October; "rule" = an LPBASE condition that the
-- program's own code writes, "indicator" = GoodData_Insert):
--   10000001 김순자  dementia (F001, G309): ADL worse by two steps in D5 -> ADL decline (skok 1);
--                    MMSE 18 with C1 0 -> rule C 01; pain G2B 2 -> 1 (2019 pain improvement);
--                    weighed on the writing day -> weight indicator counts, rule H 02 does not;
--                    October MMSE (2025-04-05) older than six months -> rule 99 04 in October.
--   10000002 이영호  diabetes (E119) with HbA1c done (Oct 2025-07-02, Nov 2025-11-03) -> HbA1c indicator;
--                    indwelling catheter (E3G) with F1K -> catheter high-risk numerator;
--                    62.0 kg -> 58.5 kg (-5.6 %) -> weight-loss rule (lb_index 2) and 2019 down5;
--                    October HbA1c older than three months -> rule 99 05 in October; fever (G1C) in
--                    November -> rule 99 02.
--   10000003 박정숙  MMSE 9 (Sep and Oct 2025); bedfast (all D 4, D11 1), stage-2 sore in Oct, two stage-2 and one stage-3 in Nov,
--                    no sore care (I5A/B/D 0) -> new/worse pressure-sore indicators, rules 3 16, 4 15,
--                    pressure-sore rules (lb_index 1, October had sores); C5N 1 with D > 3 -> rule C 09;
--                    not weighed -> rule H 02 does not fire (empty weighing date); bedfast -> rule 99 01,
--                    rule D 01 does NOT fire; intravenous feeding (H3A) in November -> rule 99 03.
--   10000004 최민수  gubun 1, 69 years: MMSE done (27, 2025-11-08) -> MMSE indicator; no diagnoses in Oct,
--                    Parkinson's with special code V274 in Nov -> VCodeCheck; F1D 1 in Oct, 0 in Nov
--                    -> a disease dropped from last month (rule F 02); continent (E2 0) with a
--                    toileting schedule (E3A) in Nov -> rule E 03.
--   10000005 정미경  diabetes (E149) without HbA1c -> HbA1c denominator only; sores 2 -> 1 with care
--                    (I5A, I5B) -> sore improvement (2018 Okyc), rule 4 15 does NOT fire; I4C/I4E without
--                    I5E/I5F -> rules 4 16 and 1 02; F1J with ADL 9 -> rule 4 05; weighed 12 days before
--                    the writing day -> weight indicator 2 and rule H 02; ventilator (K1J) with C2 0 in
--                    Nov -> rule K 01.
--   10000006 강덕수  coma (B1 1), all D 4, continent (E1 0) -> rule B 02; excluded from most indicators;
--                    patient group A1; not marked bedfast (D11 0) -> rules B 01 and D 01; tube feeding
--                    (H3B) -> rules 99 03 and 99 06.
--   10000007 윤하늘  admitted 2025-11-03, November only (no previous month); F1J with ADL 17, group E3
--                    -> rule 3 04; MMSE 8 but C1 1 -> rule C 01 does NOT fire; MMSE 8 with bladder
--                    training (E3B) -> rule C 08; E1 3 -> catheter high risk.
--   10000008 한상철  normal in October (gubun 1, MMSE not done, MMSE date NULL); discharged in November
--                    (ldl_dc 1): not copied.
--   10000009 오말순  normal in October; November row of the excluded type 07: not copied.
--   10000010 문정희  stage-3 sore with care in October, stage-2 sore with care in November (reported at a
--                    shallower stage) -> pressure-sore rule 1 01; patient group B2.
-- ADL (ldl_adl) = newADLGaesan(D5, D6, D8, D10). Assessment dates: Oct start 20251010, written 20251012;
-- Nov start 20251110, written 20251112. ldl_auto 1-8 are October, 9-17 November, 18 and 19 (10000010)
-- October and November.

USE cs2002;

-- OCS settings that DBEncryptType reads: 083 common server address, 084 its port, 085 user,
-- 086 password, 171 encryption mode (H = health-insurance encryption, done on the client).
INSERT INTO setup (su_kwamok, su_no, su_value) VALUES
    ('00', '001', '예시요양병원'),
    ('00', '083', '127.0.0.1'),
    ('00', '084', '3108'),
    ('00', '085', 'root'),
    ('00', '086', 'SERVER_PASSWORD_PLACEHOLDER'),
    ('00', '171', 'H'),
    ('01', '001', '내과');

-- ---------------------------------------------------------------------------------------------
-- October 2025
-- ---------------------------------------------------------------------------------------------
INSERT INTO ltcdrglist SET ldl_auto = 1,
    ldl_chart = '10000001', ldl_ibymd = '20240305', ldl_startymd = '20251010', ldl_wymd = '20251012',
    ldl_yoyangkiho = '31234567', ldl_suname = '김순자', ldl_jumin = 'MoEUBOkwD8PktdH0CoL37tqMl5K6bIGqIpZyg6ZIz3U=',
    ldl_sex = 'F', ldl_nai = '84', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 132, ldl_bplow = 78,
    ldl_c1 = '0', ldl_c2 = '2', ldl_c3 = '1', ldl_c6_a = '1', ldl_c6_b1 = 18, ldl_c6_b2 = '20250405',
    ldl_d1 = 2, ldl_d2 = 2, ldl_d3 = 1, ldl_d4 = 2, ldl_d5 = 2, ldl_d6 = 2, ldl_d7 = 1, ldl_d8 = 2, ldl_d9 = 2, ldl_d10 = 2,
    ldl_e1 = 2, ldl_e2 = 1,
    ldl_g2_a = 1, ldl_g2_b = 2, ldl_g2_c = 2,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 48.5, ldl_h21_b2 = '20251012',
    ldl_sucode = 'C4', ldl_adl = 12;

INSERT INTO ltcdrglist SET ldl_auto = 2,
    ldl_chart = '10000002', ldl_ibymd = '20250602', ldl_startymd = '20251010', ldl_wymd = '20251012',
    ldl_yoyangkiho = '31234567', ldl_suname = '이영호', ldl_jumin = 'n69vD8NeP4wdQg28Ohoj+lEPKLqy0mbczuhny/TZQcw=',
    ldl_sex = 'M', ldl_nai = '77', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 145, ldl_bplow = 88,
    ldl_d1 = 1, ldl_d2 = 1, ldl_d3 = 0, ldl_d4 = 1, ldl_d5 = 1, ldl_d6 = 1, ldl_d7 = 0, ldl_d8 = 1, ldl_d9 = 1, ldl_d10 = 1,
    ldl_e1 = 0, ldl_e2 = 0, ldl_e3_g = 1,
    ldl_f1_a = 1, ldl_f1_a1_a = '1', ldl_f1_a1_b1 = 168, ldl_f1_a1_b2 = 1,
    ldl_f1_a2_a = '1', ldl_f1_a2_b1 = 7.4, ldl_f1_a2_b2 = '20250702', ldl_f1_k = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 62.0, ldl_h21_b2 = '20251012',
    ldl_sucode = 'B3', ldl_adl = 8;

INSERT INTO ltcdrglist SET ldl_auto = 3,
    ldl_chart = '10000003', ldl_ibymd = '20230911', ldl_startymd = '20251010', ldl_wymd = '20251012',
    ldl_yoyangkiho = '31234567', ldl_suname = '박정숙', ldl_jumin = 'qLt48d3NviyVH3cvzHPR5oVBLEVyeLLUO1jeZkGTaEE=',
    ldl_sex = 'F', ldl_nai = '88', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 118, ldl_bplow = 70,
    ldl_c1 = '1', ldl_c2 = '3', ldl_c3 = '2', ldl_c5_n = '1', ldl_c6_a = '1', ldl_c6_b1 = 9, ldl_c6_b2 = '20250920',
    ldl_d1 = 4, ldl_d2 = 4, ldl_d3 = 4, ldl_d4 = 4, ldl_d5 = 4, ldl_d6 = 4, ldl_d7 = 4, ldl_d8 = 4, ldl_d9 = 4, ldl_d10 = 4, ldl_d11 = 1,
    ldl_e1 = 3, ldl_e2 = 3,
    ldl_h21_a = 0, ldl_h21_b1 = 0, ldl_h21_b2 = '',
    ldl_i1_a2 = '1', ldl_i4_c = 1, ldl_i5_f = 1,
    ldl_k1_e = 1,
    ldl_sucode = 'B4', ldl_adl = 20;

INSERT INTO ltcdrglist SET ldl_auto = 4,
    ldl_chart = '10000004', ldl_ibymd = '20250920', ldl_startymd = '20251010', ldl_wymd = '20251012',
    ldl_yoyangkiho = '31234567', ldl_suname = '최민수', ldl_jumin = '5VqjbBZkbS6pa92EFz8Ui+nod/QM1HOYFCBE4csaVP8=',
    ldl_sex = 'M', ldl_nai = '69', ldl_gubun = '1', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 126, ldl_bplow = 80,
    ldl_c1 = '0', ldl_c2 = '1', ldl_c6_a = '1', ldl_c6_b1 = 26, ldl_c6_b2 = '20251001',
    ldl_d1 = 1, ldl_d2 = 1, ldl_d3 = 1, ldl_d4 = 1, ldl_d5 = 1, ldl_d6 = 1, ldl_d7 = 1, ldl_d8 = 1, ldl_d9 = 1, ldl_d10 = 1,
    ldl_e1 = 1, ldl_e2 = 0,
    ldl_f1_d = 1, ldl_f1_e = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 70.0, ldl_h21_b2 = '20251012',
    ldl_sucode = 'D2', ldl_adl = 8;

INSERT INTO ltcdrglist SET ldl_auto = 5,
    ldl_chart = '10000005', ldl_ibymd = '20250414', ldl_startymd = '20251010', ldl_wymd = '20251012',
    ldl_yoyangkiho = '31234567', ldl_suname = '정미경', ldl_jumin = 'Hq+XYmOoOzWJtdrAYuPMrKafvZ2eLP1gx4EcQScAKBw=',
    ldl_sex = 'F', ldl_nai = '73', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 138, ldl_bplow = 84,
    ldl_c1 = '0', ldl_c2 = '0',
    ldl_d1 = 2, ldl_d2 = 2, ldl_d3 = 1, ldl_d4 = 2, ldl_d5 = 1, ldl_d6 = 1, ldl_d7 = 3, ldl_d8 = 1, ldl_d9 = 3, ldl_d10 = 2,
    ldl_e1 = 1, ldl_e2 = 0,
    ldl_f1_a = 1, ldl_f1_a1_a = '1', ldl_f1_a1_b1 = 192, ldl_f1_a1_b2 = 2, ldl_f1_a2_a = '0', ldl_f1_j = 1,
    ldl_g2_a = 1, ldl_g2_b = 1, ldl_g2_c = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 55.0, ldl_h21_b2 = '20251012',
    ldl_i1_a2 = '2', ldl_i4_c = 1, ldl_i4_e = 1, ldl_i5_a = 1, ldl_i5_b = 1,
    ldl_sucode = 'C5', ldl_adl = 9;

INSERT INTO ltcdrglist SET ldl_auto = 6,
    ldl_chart = '10000006', ldl_ibymd = '20250107', ldl_startymd = '20251010', ldl_wymd = '20251012',
    ldl_yoyangkiho = '31234567', ldl_suname = '강덕수', ldl_jumin = 'nKarz0SF4nkPcXq6Ysn1+5DlXKd6nhjStWN/E0Jxezg=',
    ldl_sex = 'M', ldl_nai = '66', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 110, ldl_bplow = 64,
    ldl_b1 = 1, ldl_b2 = '1',
    ldl_d1 = 4, ldl_d2 = 4, ldl_d3 = 4, ldl_d4 = 4, ldl_d5 = 4, ldl_d6 = 4, ldl_d7 = 4, ldl_d8 = 4, ldl_d9 = 4, ldl_d10 = 4,
    ldl_e1 = 0, ldl_e2 = 0,
    ldl_h21_a = 1, ldl_h21_b1 = 50.0, ldl_h21_b2 = '20251012', ldl_h3_b = 1, ldl_h4_a = 4, ldl_h4_b = 2,
    ldl_k1_c = 1,
    ldl_sucode = 'A1', ldl_adl = 20;

INSERT INTO ltcdrglist SET ldl_auto = 7,
    ldl_chart = '10000008', ldl_ibymd = '20250808', ldl_startymd = '20251010', ldl_wymd = '20251012',
    ldl_yoyangkiho = '31234567', ldl_suname = '한상철', ldl_jumin = '9dcepwDHVKk3RnMCYe9qufQlT6FDW2XPb9PpsTF0blE=',
    ldl_sex = 'M', ldl_nai = '80', ldl_gubun = '1', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 128, ldl_bplow = 76,
    ldl_c6_a = '0', ldl_c6_b1 = 0, ldl_c6_b2 = NULL,
    ldl_d1 = 2, ldl_d2 = 2, ldl_d3 = 2, ldl_d4 = 2, ldl_d5 = 2, ldl_d6 = 2, ldl_d7 = 2, ldl_d8 = 2, ldl_d9 = 2, ldl_d10 = 2,
    ldl_e1 = 1, ldl_e2 = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 66.0, ldl_h21_b2 = '20251012',
    ldl_sucode = 'C2', ldl_adl = 12;

INSERT INTO ltcdrglist SET ldl_auto = 8,
    ldl_chart = '10000009', ldl_ibymd = '20250215', ldl_startymd = '20251010', ldl_wymd = '20251012',
    ldl_yoyangkiho = '31234567', ldl_suname = '오말순', ldl_jumin = 'v030aeyaszp3zVleXDFaUkLRLV2qLZlXE4SepMKaTzQ=',
    ldl_sex = 'F', ldl_nai = '86', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0', ldl_yuhyung = '01',
    ldl_bphigh = 122, ldl_bplow = 72,
    ldl_c1 = '1', ldl_c2 = '2',
    ldl_d1 = 3, ldl_d2 = 3, ldl_d3 = 2, ldl_d4 = 3, ldl_d5 = 3, ldl_d6 = 3, ldl_d7 = 2, ldl_d8 = 3, ldl_d9 = 3, ldl_d10 = 3,
    ldl_e1 = 2, ldl_e2 = 2,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 43.5, ldl_h21_b2 = '20251012',
    ldl_sucode = 'D1', ldl_adl = 16;

-- ---------------------------------------------------------------------------------------------
-- November 2025
-- ---------------------------------------------------------------------------------------------
-- 김순자: D5 2 -> 4 (ADL decline), pain frequency 2 -> 1, new MMSE date.
INSERT INTO ltcdrglist SET ldl_auto = 9,
    ldl_chart = '10000001', ldl_ibymd = '20240305', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '김순자', ldl_jumin = 'W7XQXgLkhOym5g4za1sGEPxHYvUni7jYq4uhmvsSuQY=',
    ldl_sex = 'F', ldl_nai = '84', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 130, ldl_bplow = 76,
    ldl_c1 = '0', ldl_c2 = '2', ldl_c3 = '1', ldl_c6_a = '1', ldl_c6_b1 = 18, ldl_c6_b2 = '20251105',
    ldl_d1 = 2, ldl_d2 = 2, ldl_d3 = 1, ldl_d4 = 2, ldl_d5 = 4, ldl_d6 = 2, ldl_d7 = 1, ldl_d8 = 2, ldl_d9 = 2, ldl_d10 = 2,
    ldl_e1 = 2, ldl_e2 = 1,
    ldl_g2_a = 1, ldl_g2_b = 1, ldl_g2_c = 2,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 48.0, ldl_h21_b2 = '20251112',
    ldl_sucode = 'C4', ldl_adl = 14;

-- 이영호: 62.0 kg -> 58.5 kg, new HbA1c.
INSERT INTO ltcdrglist SET ldl_auto = 10,
    ldl_chart = '10000002', ldl_ibymd = '20250602', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '이영호', ldl_jumin = '5sVh1kAh3vRRFSYeqplCVq1Pz5F4xGCeLiZdn+hmZNg=',
    ldl_sex = 'M', ldl_nai = '77', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 150, ldl_bplow = 90,
    ldl_d1 = 1, ldl_d2 = 1, ldl_d3 = 0, ldl_d4 = 1, ldl_d5 = 1, ldl_d6 = 1, ldl_d7 = 0, ldl_d8 = 1, ldl_d9 = 1, ldl_d10 = 1,
    ldl_e1 = 0, ldl_e2 = 0, ldl_e3_g = 1,
    ldl_f1_a = 1, ldl_f1_a1_a = '1', ldl_f1_a1_b1 = 174, ldl_f1_a1_b2 = 1,
    ldl_f1_a2_a = '1', ldl_f1_a2_b1 = 7.8, ldl_f1_a2_b2 = '20251103', ldl_f1_k = 1,
    ldl_g1_c = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 58.5, ldl_h21_b2 = '20251112',
    ldl_sucode = 'B3', ldl_adl = 8;

-- 박정숙: sores 1 (stage 2) -> 2 (stage 2) + 1 (stage 3), still no sore care.
INSERT INTO ltcdrglist SET ldl_auto = 11,
    ldl_chart = '10000003', ldl_ibymd = '20230911', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '박정숙', ldl_jumin = 'YIsknOxbiRP1CykBAri7szu1aVaiYvoZoVP33w2yW4A=',
    ldl_sex = 'F', ldl_nai = '88', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 116, ldl_bplow = 68,
    ldl_c1 = '1', ldl_c2 = '3', ldl_c3 = '2', ldl_c5_n = '1', ldl_c6_a = '1', ldl_c6_b1 = 9, ldl_c6_b2 = '20251020',
    ldl_d1 = 4, ldl_d2 = 4, ldl_d3 = 4, ldl_d4 = 4, ldl_d5 = 4, ldl_d6 = 4, ldl_d7 = 4, ldl_d8 = 4, ldl_d9 = 4, ldl_d10 = 4, ldl_d11 = 1,
    ldl_e1 = 3, ldl_e2 = 3,
    ldl_h21_a = 0, ldl_h21_b1 = 0, ldl_h21_b2 = '', ldl_h3_a = 1, ldl_h4_a = 3, ldl_h4_b = 3,
    ldl_i1_a2 = '2', ldl_i1_a3 = '1', ldl_i4_c = 1, ldl_i5_f = 1,
    ldl_k1_e = 1,
    ldl_sucode = 'B4', ldl_adl = 20;

-- 최민수: MMSE 27 on 2025-11-08; F1D (present in October) no longer marked; toileting schedule (E3A).
INSERT INTO ltcdrglist SET ldl_auto = 12,
    ldl_chart = '10000004', ldl_ibymd = '20250920', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '최민수', ldl_jumin = 'BHARkQDRmZKAbLbGVsx+fCbbOIRu3PuRz5Q9s2fN1no=',
    ldl_sex = 'M', ldl_nai = '69', ldl_gubun = '1', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 124, ldl_bplow = 78,
    ldl_c1 = '0', ldl_c2 = '1', ldl_c6_a = '1', ldl_c6_b1 = 27, ldl_c6_b2 = '20251108',
    ldl_d1 = 1, ldl_d2 = 1, ldl_d3 = 1, ldl_d4 = 1, ldl_d5 = 1, ldl_d6 = 1, ldl_d7 = 1, ldl_d8 = 1, ldl_d9 = 1, ldl_d10 = 1,
    ldl_e1 = 1, ldl_e2 = 0, ldl_e3_a = 1,
    ldl_f1_d = 0, ldl_f1_e = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 69.0, ldl_h21_b2 = '20251112',
    ldl_sucode = 'D2', ldl_adl = 8;

-- 정미경: D3 1 -> 0, sores 2 -> 1 with care, weighed 2025-10-31 (12 days before writing).
INSERT INTO ltcdrglist SET ldl_auto = 13,
    ldl_chart = '10000005', ldl_ibymd = '20250414', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '정미경', ldl_jumin = 'rgCRQPrENMQRoyOBNdfQ0WPc5kO2WqLXrGJyz60dWUk=',
    ldl_sex = 'F', ldl_nai = '73', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 136, ldl_bplow = 82,
    ldl_c1 = '0', ldl_c2 = '0',
    ldl_d1 = 2, ldl_d2 = 2, ldl_d3 = 0, ldl_d4 = 2, ldl_d5 = 1, ldl_d6 = 1, ldl_d7 = 3, ldl_d8 = 1, ldl_d9 = 3, ldl_d10 = 2,
    ldl_e1 = 1, ldl_e2 = 0,
    ldl_f1_a = 1, ldl_f1_a1_a = '1', ldl_f1_a1_b1 = 186, ldl_f1_a1_b2 = 2, ldl_f1_a2_a = '0', ldl_f1_j = 1,
    ldl_g2_a = 1, ldl_g2_b = 2, ldl_g2_c = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 54.0, ldl_h21_b2 = '20251031',
    ldl_i1_a2 = '1', ldl_i4_c = 1, ldl_i4_e = 1, ldl_i5_a = 1, ldl_i5_b = 1,
    ldl_k1_j = 1,
    ldl_sucode = 'C5', ldl_adl = 9;

-- 강덕수: unchanged.
INSERT INTO ltcdrglist SET ldl_auto = 14,
    ldl_chart = '10000006', ldl_ibymd = '20250107', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '강덕수', ldl_jumin = 'vtcFCx5LK7xV6CsiJ4QAytN9IXjlkPWxJfNXjy2B5Gk=',
    ldl_sex = 'M', ldl_nai = '66', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 108, ldl_bplow = 62,
    ldl_b1 = 1, ldl_b2 = '1',
    ldl_d1 = 4, ldl_d2 = 4, ldl_d3 = 4, ldl_d4 = 4, ldl_d5 = 4, ldl_d6 = 4, ldl_d7 = 4, ldl_d8 = 4, ldl_d9 = 4, ldl_d10 = 4,
    ldl_e1 = 0, ldl_e2 = 0,
    ldl_h21_a = 1, ldl_h21_b1 = 50.0, ldl_h21_b2 = '20251112', ldl_h3_b = 1, ldl_h4_a = 4, ldl_h4_b = 2,
    ldl_k1_c = 1,
    ldl_sucode = 'A1', ldl_adl = 20;

-- 윤하늘: admitted 2025-11-03, first assessment.
INSERT INTO ltcdrglist SET ldl_auto = 15,
    ldl_chart = '10000007', ldl_ibymd = '20251103', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '윤하늘', ldl_jumin = '6IhSwpD9ySUAbI/wpSv6PFJK6ou0Y+qQpEfWu/rxRBY=',
    ldl_sex = 'F', ldl_nai = '91', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 142, ldl_bplow = 80,
    ldl_c1 = '1', ldl_c2 = '2', ldl_c3 = '2', ldl_c6_a = '1', ldl_c6_b1 = 8, ldl_c6_b2 = '20251106',
    ldl_d1 = 3, ldl_d2 = 3, ldl_d3 = 2, ldl_d4 = 3, ldl_d5 = 3, ldl_d6 = 3, ldl_d7 = 2, ldl_d8 = 3, ldl_d9 = 3, ldl_d10 = 4,
    ldl_e1 = 3, ldl_e2 = 2, ldl_e3_b = 1,
    ldl_f1_j = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 45.0, ldl_h21_b2 = '20251112',
    ldl_sucode = 'E3', ldl_adl = 17;

-- 한상철: discharged (ldl_dc 1) - the batch send skips and deletes this row.
INSERT INTO ltcdrglist SET ldl_auto = 16,
    ldl_chart = '10000008', ldl_ibymd = '20250808', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '한상철', ldl_jumin = 'VKl7eu2gBc1/ByZx5Sr/+p5A1mojwKeZ5zSrUeFihLk=',
    ldl_sex = 'M', ldl_nai = '80', ldl_gubun = '1', ldl_stay = '1', ldl_career = '0', ldl_dc = '1',
    ldl_bphigh = 126, ldl_bplow = 74,
    ldl_d1 = 2, ldl_d2 = 2, ldl_d3 = 2, ldl_d4 = 2, ldl_d5 = 2, ldl_d6 = 2, ldl_d7 = 2, ldl_d8 = 2, ldl_d9 = 2, ldl_d10 = 2,
    ldl_e1 = 1, ldl_e2 = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 65.5, ldl_h21_b2 = '20251112',
    ldl_sucode = 'C2', ldl_adl = 12;

-- 오말순: excluded type 07 - the batch send skips and deletes this row.
INSERT INTO ltcdrglist SET ldl_auto = 17,
    ldl_chart = '10000009', ldl_ibymd = '20250215', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '오말순', ldl_jumin = 'KvZmkjApuypqS2j7jFZyKBbtIMVcQTHbzSkHMWAz0gw=',
    ldl_sex = 'F', ldl_nai = '86', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0', ldl_yuhyung = '07',
    ldl_bphigh = 120, ldl_bplow = 70,
    ldl_c1 = '1', ldl_c2 = '2',
    ldl_d1 = 3, ldl_d2 = 3, ldl_d3 = 2, ldl_d4 = 3, ldl_d5 = 3, ldl_d6 = 3, ldl_d7 = 2, ldl_d8 = 3, ldl_d9 = 3, ldl_d10 = 3,
    ldl_e1 = 2, ldl_e2 = 2,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 43.0, ldl_h21_b2 = '20251112',
    ldl_sucode = 'D1', ldl_adl = 16;

-- 문정희: stage-3 sore with care (I5A, I5B, I5D) in October, reported as stage 2 in November.
INSERT INTO ltcdrglist SET ldl_auto = 18,
    ldl_chart = '10000010', ldl_ibymd = '20250301', ldl_startymd = '20251010', ldl_wymd = '20251012',
    ldl_yoyangkiho = '31234567', ldl_suname = '문정희', ldl_jumin = 'RQkH8JqFnk8TH6QFJ4MLQw6FXqr7AsO+TstdmMVjxkw=',
    ldl_sex = 'F', ldl_nai = '81', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 124, ldl_bplow = 74,
    ldl_c1 = '1', ldl_c2 = '2', ldl_c3 = '1',
    ldl_d1 = 3, ldl_d2 = 3, ldl_d3 = 3, ldl_d4 = 3, ldl_d5 = 3, ldl_d6 = 3, ldl_d7 = 3, ldl_d8 = 3, ldl_d9 = 3, ldl_d10 = 3,
    ldl_e1 = 1, ldl_e2 = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 52.0, ldl_h21_b2 = '20251012',
    ldl_i1_a3 = '1', ldl_i5_a = 1, ldl_i5_b = 1, ldl_i5_d = 1,
    ldl_sucode = 'B2', ldl_adl = 16;

INSERT INTO ltcdrglist SET ldl_auto = 19,
    ldl_chart = '10000010', ldl_ibymd = '20250301', ldl_startymd = '20251110', ldl_wymd = '20251112',
    ldl_yoyangkiho = '31234567', ldl_suname = '문정희', ldl_jumin = 'Y4Jx885mtOeq/onFv9IXbja4TD8WUt4hJgMruaEADCg=',
    ldl_sex = 'F', ldl_nai = '81', ldl_gubun = '2', ldl_stay = '1', ldl_career = '0',
    ldl_bphigh = 126, ldl_bplow = 76,
    ldl_c1 = '1', ldl_c2 = '2', ldl_c3 = '1',
    ldl_d1 = 3, ldl_d2 = 3, ldl_d3 = 3, ldl_d4 = 3, ldl_d5 = 3, ldl_d6 = 3, ldl_d7 = 3, ldl_d8 = 3, ldl_d9 = 3, ldl_d10 = 3,
    ldl_e1 = 1, ldl_e2 = 1,
    ldl_h1 = 1, ldl_h21_a = 1, ldl_h21_b1 = 51.5, ldl_h21_b2 = '20251112',
    ldl_i1_a2 = '1', ldl_i5_a = 1, ldl_i5_b = 1, ldl_i5_d = 1,
    ldl_sucode = 'B2', ldl_adl = 16;

ALTER TABLE ltcdrglist AUTO_INCREMENT = 20;

-- ---------------------------------------------------------------------------------------------
-- Diagnoses (jinryo01). js_weibgu '1' rows are copied into LPISK2, others are not.
-- Dementia codes (F00-F03, G30x) make Patient_Group 1; E100-E149 make Patient_Group2 1 (diabetes);
-- js_specialcode V000/V274 is what VCodeCheck looks for (lk_dup 1, the first row copied).
-- ---------------------------------------------------------------------------------------------
USE jinryo01;

INSERT INTO js202510 (js_chart, js_ymd, js_weibgu, js_skcode, js_specialcode) VALUES
    ('10000001', '20251002', '1', 'F001', ''),
    ('10000001', '20251002', '1', 'G309', ''),
    ('10000001', '20251002', '1', 'I10', ''),
    ('10000002', '20251003', '1', 'E119', ''),
    ('10000002', '20251003', '1', 'I10', ''),
    ('10000002', '20251006', '2', 'K297', ''),
    ('10000003', '20251001', '1', 'I639', ''),
    ('10000003', '20251001', '1', 'L892', ''),
    ('10000005', '20251004', '1', 'E149', ''),
    ('10000005', '20251004', '1', 'M170', ''),
    ('10000006', '20251002', '1', 'I619', ''),
    ('10000006', '20251002', '1', 'R402', ''),
    ('10000008', '20251005', '1', 'J189', ''),
    ('10000009', '20251007', '1', 'F03', ''),
    ('10000010', '20251003', '1', 'I639', ''),
    ('10000010', '20251003', '1', 'L893', '');

INSERT INTO js202511 (js_chart, js_ymd, js_weibgu, js_skcode, js_specialcode) VALUES
    ('10000001', '20251103', '1', 'F001', ''),
    ('10000001', '20251103', '1', 'G309', ''),
    ('10000001', '20251103', '1', 'I10', ''),
    ('10000002', '20251104', '1', 'E119', ''),
    ('10000002', '20251104', '1', 'I10', ''),
    ('10000003', '20251101', '1', 'I639', ''),
    ('10000003', '20251101', '1', 'L892', ''),
    ('10000003', '20251101', '1', 'L893', ''),
    ('10000004', '20251102', '1', 'G20', 'V274'),
    ('10000004', '20251102', '1', 'I10', ''),
    ('10000005', '20251105', '1', 'E149', ''),
    ('10000005', '20251105', '1', 'M170', ''),
    ('10000006', '20251103', '1', 'I619', ''),
    ('10000006', '20251103', '1', 'R402', ''),
    ('10000007', '20251103', '1', 'F03', ''),
    ('10000007', '20251103', '1', 'I10', ''),
    ('10000007', '20251106', '2', 'J449', ''),
    ('10000008', '20251104', '1', 'J189', ''),
    ('10000009', '20251106', '1', 'F03', ''),
    ('10000010', '20251104', '1', 'I639', ''),
    ('10000010', '20251104', '1', 'L892', '');
