-- Stand-in for the vendor's common server (made-up data): the rule rows of test.LPBASE.
-- LpBaseCreate copies these rows into cs2002.lpbase when that table is first created; AnalysisData_Insert
-- then runs every rule with lb_visible '0' over LPILIST (lb_sql is the WHERE condition) and
-- AnalysisValueConv fills the result columns under the captions lb_col1..lb_col15.
-- The conditions and captions that the program's own code writes (Table_Create, LpBaseCreate) are
-- taken as written: B 02, C 01, C 08, C 09, E 03, 3 04, 3 16, 4 05, 4 15, 4 16, 1 02, H 02, F 02.
-- The others are the plainest form of the list that their result button shows.
-- LpBaseCreate pastes each value between single quotes unescaped: no value may hold a single quote
-- or a backslash.
-- Assumed item meanings (not named by the code): F1 d 사지마비, f 편마비, g 뇌성마비, j 파킨슨병,
-- k 척수손상, l 중증근무력증, m 근육의 원발성장애, n 다발경화증, o 헌팅톤병, p 운동실조, q 근육위축,
-- r 안근마비; G1c 발열; H3a 정맥영양, H3b 경관영양; I1a/I1b two sore counts by stage; I5a 체위변경,
-- I5b 압력감소기구, I5d 욕창 드레싱, I5e 드레싱, I5f 수술창상 관리.

USE test;

-- ---------------------------------------------------------------------------------------------
-- Assessment mismatches (result button 평가표 불일치, letters A to K).
-- ---------------------------------------------------------------------------------------------
INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('B', '01', '혼수 환자의 와상 상태 불일치', 'll_b1=1 and ll_d11=0',
     '혼수 상태이나 와상 상태가 아니오로 평가된 환자',
     '혼수(B1) 환자는 스스로 움직일 수 없으므로 와상 상태(D11)를 확인하세요.',
     '혼수', '와상 상태', '', '', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('B', '02', '혼수 환자의 배설 조절 불일치',
     'll_b1=1 and (ll_e1=0 or (ll_e2=0 and (ll_e3_d=0 and ll_e3_f=0 and ll_e3_g=0)))',
     '혼수 상태이나 대변 또는 소변을 조절할 수 있다고 평가된 환자',
     '혼수(B1) 환자의 대변조절(E1), 소변조절(E2)과 배뇨 기구(E3 d, f, g)를 확인하세요.',
     '혼수', '대변조절', '소변조절', '외부카테터', '인공루', '유치도뇨관', '', '', '', '', '', '', '', '', '', '0');

-- C 01 to 07 are listed together under the captions of C 01 (stored as lr_index2 00); the fifth column
-- is hidden in that list and carries the MMSE test date for the detail form.
INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('C', '01', 'MMSE점수와 인지기능 불일치', 'll_c6_a=1 and ll_c6_b1<=25 and ll_c1<1',
     'MMSE점수가 25점 이하이나 단기기억력이 정상으로 평가된 환자',
     'MMSE(C6) 점수와 단기기억력(C1)이 서로 맞는지 확인하세요.',
     'MMSE점수', '단기기억력', '인식기술', '이해시키는 능력', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('C', '08', 'MMSE점수와 불일치1', 'll_c6_a=1 and ll_c6_b1<=9 and ll_e3_b=1',
     'MMSE점수가 9점 이하이나 방광 훈련 프로그램을 실시한 환자',
     'MMSE(C6) 점수와 방광 훈련 프로그램(E3b) 실시 여부를 확인하세요.',
     'MMSE점수', '방광훈련', '인식기술', '이해시키는 능력', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('C', '09', '배회와 신체기능 불일치',
     'll_c5_n<>0 and (ll_d1>3 or ll_d2>3 or ll_d3>3 or ll_d4>3 or ll_d5>3 or ll_d6>3 or ll_d7>3 or ll_d8>3 or ll_d9>3 or ll_d10>3)',
     '배회가 있으나 ADL 항목에 전적인 도움 또는 행위발생 안함이 있는 환자',
     '배회(C5n)와 신체기능(D1-D10) 평가를 함께 확인하세요.',
     'MMSE점수', '배회', 'ADL 의존 항목', 'ADL점수', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('D', '01', '와상 상태 누락',
     'll_d11=0 and ll_d6>=4 and ll_d7>=4 and ll_d8>=4 and ll_d9>=4',
     '체위변경, 일어나 앉기, 옮겨앉기, 방밖으로 나오기를 스스로 하지 못하나 와상 상태가 아니오로 평가된 환자',
     '와상 상태(D11)와 이동 관련 ADL(D6-D9)을 확인하세요.',
     '와상 상태', '옷벗고 입기', '세수하기', '양치질하기', '목욕하기', '식사하기', '체위변경하기', '일어나 앉기',
     '옮겨앉기', '방밖으로 나오기', '화장실사용하기', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('E', '03', '소변조절 가능 환자의 배뇨 프로그램',
     'll_e2=0 and (ll_e3_a=1 or ll_e3_b=1 or ll_e3_c=1)',
     '소변을 조절할 수 있으나 배뇨계획, 방광훈련 또는 규칙적 도뇨를 실시한 환자',
     '소변조절(E2)과 배뇨 프로그램(E3 a, b, c)을 확인하세요.',
     '소변조절', '배뇨계획', '방광훈련', '규칙적도뇨', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('F', '02', '전월 평가표 비교 해당월 평가표의 질병 누락', '',
     '전월 평가표 비교 해당월 평가표의 질병 누락 환자',
     '전월 평가표 비교 해당월 평가표의 질병 누락 환자 리스트',
     '사지마비', '편마비', '뇌성마비', '파킨슨병', '척수손상', '중증근무력증', '근육의 원발성장애', '다발경화증',
     '헌팅톤병', '운동실조', '근육위축', '안근마비', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('H', '02', '체중측정 일자 오류',
     'datediff(ll_h21_b2, ll_wymd) > 7 OR datediff(ll_h21_b2, ll_wymd) <0',
     '체중측정일이 평가표 관찰 기간이 아닌 환자',
     '체중측정일이 평가표 관찰 기간이 아닌 환자 리스트',
     '평가표 작성일', '체중측정일', '체중 측정 가능기간', '', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('K', '01', '인공호흡기 환자의 인식기술 불일치', 'll_k1_j=1 and ll_c2=0',
     '인공호흡기를 사용하나 인식기술이 합리적 의사 결정으로 평가된 환자',
     '인공호흡기(K1j)와 인식기술(C2)을 확인하세요.',
     '인공호흡기', '인식기술', '', '', '', '', '', '', '', '', '', '', '', '', '', '0');

-- ---------------------------------------------------------------------------------------------
-- Pressure sores and skin (buttons 1 01, 1 02); weight (2 01). The analysis keeps a row of these
-- only when the previous month's assessment allows it (PrevYokchangCount, PrevWeightCheck).
-- ---------------------------------------------------------------------------------------------
INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('1', '01', '욕창 평가가 전월과 불일치 하는 환자',
     'll_i1_a1 + ll_i1_a2 + ll_i1_a3 + ll_i1_a4 > 0',
     '전월보다 깊은 단계의 욕창이 줄고 얕은 단계의 욕창이 늘어난 환자',
     '욕창은 단계를 거꾸로 내려 평가하지 않습니다. 전월과 당월의 욕창 단계(I1)를 확인하세요.',
     '전월 1단계', '전월 2단계', '전월 3단계', '전월 4단계', '당월 1단계', '당월 2단계', '당월 3단계', '당월 4단계',
     '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('1', '02', '피부 기타 문제가 있으나 그에 따른 처치가 시행 되지 않은 환자',
     'll_i4_e=1 and (ll_i5_e=0 and ll_i5_f=0)',
     '피부 기타 문제가 있으나 드레싱 또는 수술창상 처치가 시행되지 않은 환자',
     '피부 문제(I4)와 처치(I5 e, f)를 확인하세요.',
     '2도이상의 화상', '개방성 피부병변', '수술창상', '발의 감염', '드레싱', '수술창상', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('2', '01', '체중 감소로 판단 되어지는 환자', 'll_h21_a=1',
     '전월 체중보다 5% 이상 감소한 환자',
     '전월과 당월의 체중(H2-1)과 체중감소 여부(H2-2)를 확인하세요.',
     '감소율', '전월 측정일', '전월 체중', '당월 측정일', '당월 체중', '체중감소 여부', '', '', '', '', '', '', '', '', '', '0');

-- ---------------------------------------------------------------------------------------------
-- Patients whose group could be raised: 3 = 의료고도 (second letter of ll_sucode above 2),
-- 4 = 의료중도 (above 3).
-- ---------------------------------------------------------------------------------------------
INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('3', '04', '파킨슨병 환자의 의료고도 상향 가능', 'll_f1_j=1 and (ll_adl >= 15 and ll_adl<= 17)',
     '파킨슨병이 있고 ADL점수가 15점에서 17점인 환자',
     'ADL(D5, D6, D8, D10) 평가를 확인하면 의료고도로 분류될 수 있습니다.',
     '파킨슨병', 'ADL점수', '환자분류', '', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('3', '16', '욕창 환자의 의료고도 상향 가능',
     '(ll_i1_a2>=2 or ll_i1_b2>=2) or ((ll_i1_a3>=1 or ll_i1_b3>=1) or (ll_i1_a4>=1 or ll_i1_b4>=1)) and (ll_i5_a + ll_i5_b + ll_i5_d< 2)',
     '2단계 욕창이 2개 이상이거나 3, 4단계 욕창이 있으나 욕창 처치가 2개 미만인 환자',
     '욕창 처치(I5 a, b, d) 기록을 확인하면 의료고도로 분류될 수 있습니다.',
     '욕창(a) 2단계', '욕창(b) 2단계', '욕창(a) 3단계', '욕창(b) 3단계', '욕창(a) 4단계', '욕창(b) 4단계',
     '체위변경', '압력감소기구', '드레싱', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('4', '05', '파킨슨병 환자의 의료중도 상향 가능', 'll_f1_j=1 and (ll_adl >= 8 and ll_adl<= 10)',
     '파킨슨병이 있고 ADL점수가 8점에서 10점인 환자',
     'ADL(D5, D6, D8, D10) 평가를 확인하면 의료중도로 분류될 수 있습니다.',
     '파킨슨병', 'ADL점수', '환자분류', '', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('4', '15', '욕창 환자의 의료중도 상향 가능',
     '(ll_i1_a2>=1 or ll_i1_b2>=1)  and (ll_i5_a + ll_i5_b + ll_i5_d< 2)',
     '2단계 욕창이 있으나 욕창 처치가 2개 미만인 환자',
     '욕창 처치(I5 a, b, d) 기록을 확인하면 의료중도로 분류될 수 있습니다.',
     '욕창(a) 2단계', '욕창(b) 2단계', '욕창(a) 3단계', '욕창(b) 3단계', '욕창(a) 4단계', '욕창(b) 4단계',
     '체위변경', '압력감소기구', '드레싱', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('4', '16', '수술창상 환자의 의료중도 상향 가능', 'll_i4_c =1 and ll_i5_f = 0',
     '수술창상이 있으나 수술창상 관리가 기록되지 않은 환자',
     '수술창상 관리(I5f) 기록을 확인하면 의료중도로 분류될 수 있습니다.',
     '수술창상', '수술창상 관리', '환자분류', '', '', '', '', '', '', '', '', '', '', '', '', '0');

-- ---------------------------------------------------------------------------------------------
-- Lists (buttons 99 01 to 99 06).
-- ---------------------------------------------------------------------------------------------
INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('99', '01', '와상 환자 ADL', 'll_d11=1',
     '와상 상태로 평가된 환자의 ADL',
     '와상 환자의 ADL 항목(D1-D10)을 확인하세요.',
     '와상 상태', '옷벗고 입기', '세수하기', '양치질하기', '목욕하기', '식사하기', '체위변경하기', '일어나 앉기',
     '옮겨앉기', '방밖으로 나오기', '화장실사용하기', 'ADL점수', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('99', '02', '발열 환자', 'll_g1_c=1',
     '발열이 있는 환자',
     '발열(G1c)이 있는 환자 리스트',
     '발열', '평가표 작성일', '', '', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('99', '03', '정맥/경관 영양 환자', 'll_h3_a=1 or ll_h3_b=1',
     '정맥영양 또는 경관영양을 받는 환자',
     '영양섭취 방법(H3)과 정맥 또는 경관을 통한 섭취(H4)를 확인하세요.',
     '정맥영양', '경관영양', '칼로리 섭취', '수분 섭취', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('99', '04', 'MMSE 검사 기간이 경과한 환자',
     'll_c6_a=1 and datediff(ll_wymd, date_add(ll_c6_b2, interval 6 month)) > 0',
     'MMSE 검사일이 평가표 작성일로부터 6개월을 넘긴 환자',
     'MMSE(C6)는 평가표 작성일로부터 지난 6개월 이내의 검사만 인정됩니다. 검사 일자를 확인하세요.',
     'MMSE점수', 'MMSE 검사일', '평가표 작성일', '', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('99', '05', 'HbA1c 검사 기간이 경과한 환자',
     'll_f1_a=1 and ll_f1_a2_a=1 and datediff(ll_wymd, date_add(ll_f1_a2_b2, interval 3 month)) > 0',
     'HbA1c 검사일이 평가표 작성일로부터 3개월을 넘긴 당뇨 환자',
     '당뇨(F1a) 환자의 HbA1c 검사 일자(F1a2)를 확인하세요.',
     'HbA1c', 'HbA1c 검사일', '평가표 작성일', '', '', '', '', '', '', '', '', '', '', '', '', '0');

INSERT INTO LPBASE (lb_index, lb_index2, lb_myung, lb_sql, lb_comment, lb_info,
    lb_col1, lb_col2, lb_col3, lb_col4, lb_col5, lb_col6, lb_col7, lb_col8, lb_col9, lb_col10,
    lb_col11, lb_col12, lb_col13, lb_col14, lb_col15, lb_visible) VALUES
    ('99', '06', '혼수 환자의 정맥/경관 영양', 'll_b1=1 and (ll_h3_a=1 or ll_h3_b=1)',
     '혼수 상태이며 정맥영양 또는 경관영양을 받는 환자',
     '혼수(B1) 환자의 영양섭취 방법(H3, H4)을 확인하세요.',
     '혼수', '정맥영양', '경관영양', '칼로리 섭취', '수분 섭취', '', '', '', '', '', '', '', '', '', '', '0');
