-- FreeScheduler data file (fsched.mdb), made by the build with sqlite3 (see FreeScheduler.vbproj).
-- The program opens it through the OleDb stand-in (stubs/OleDb) as it opened its Jet file: f_id is
-- Jet's AutoNumber, the code columns that the queries read through str() are Jet's Long, every other
-- column is Jet's Text (compared without case, as Jet does). The flag and colour columns that the
-- upgrades added default to the values the upgrades give existing rows (f_삭제여부 '0', f_카테고리색
-- '-1', ...), so rows that older inserts (frmFileTran) write without them still show. The rows at the
-- end are what a new file holds.

CREATE TABLE T_Option (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_db수정일 TEXT COLLATE NOCASE,
  f_프로그램버전 TEXT COLLATE NOCASE,
  f_필터유무 TEXT COLLATE NOCASE,
  f_첫화면 TEXT COLLATE NOCASE,
  f_비번 TEXT COLLATE NOCASE,
  f_스케줄러이름 TEXT COLLATE NOCASE,
  f_마지막알림일 TEXT COLLATE NOCASE,
  f_알림실행간격 TEXT COLLATE NOCASE,
  f_프로그램종료일자 TEXT COLLATE NOCASE,
  f_자동백업순서 TEXT COLLATE NOCASE,
  f_카테고리증가값 TEXT COLLATE NOCASE,
  f_트레이비번 TEXT COLLATE NOCASE,
  f_트레이종료 TEXT COLLATE NOCASE,
  f_마지막일정배경색 TEXT COLLATE NOCASE,
  f_높은우선순위배경색 TEXT COLLATE NOCASE,
  f_홀수줄배경색 TEXT COLLATE NOCASE,
  f_홀수줄배경색여부 TEXT COLLATE NOCASE,
  f_완료시글자색 TEXT COLLATE NOCASE,
  f_알람기본소리 TEXT COLLATE NOCASE,
  f_알람울림모드 TEXT COLLATE NOCASE,
  f_특기알람기본소리 TEXT COLLATE NOCASE,
  f_특기기본글자색 TEXT COLLATE NOCASE,
  f_추진기본글자색 TEXT COLLATE NOCASE,
  f_일정정렬 TEXT COLLATE NOCASE,
  f_추진정렬 TEXT COLLATE NOCASE,
  f_완료추진숨김 TEXT COLLATE NOCASE,
  f_완료추진숨김일 TEXT COLLATE NOCASE,
  f_일정내용한줄 TEXT COLLATE NOCASE,
  f_추진내용한줄 TEXT COLLATE NOCASE,
  f_월간일정내용한줄 TEXT COLLATE NOCASE,
  f_주간일정내용한줄 TEXT COLLATE NOCASE,
  f_월간시간표시 TEXT COLLATE NOCASE,
  f_주간시간표시 TEXT COLLATE NOCASE,
  f_일간달력주번표시 TEXT COLLATE NOCASE,
  f_주간달력주번표시 TEXT COLLATE NOCASE,
  f_주간보기일토 TEXT COLLATE NOCASE,
  f_일정란표시순서 TEXT COLLATE NOCASE,
  f_추진란표시순서 TEXT COLLATE NOCASE,
  f_일추카테고리 TEXT COLLATE NOCASE,
  f_일추글자색 TEXT COLLATE NOCASE,
  f_일추글자굵게 TEXT COLLATE NOCASE,
  f_일추알람 TEXT COLLATE NOCASE,
  f_일추이전예고일 TEXT COLLATE NOCASE,
  f_일추이후예고일 TEXT COLLATE NOCASE,
  f_일추하루종일 TEXT COLLATE NOCASE
);
CREATE TABLE T_Option2 (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_일정배경색 TEXT COLLATE NOCASE,
  f_추진배경색 TEXT COLLATE NOCASE,
  f_특기배경색 TEXT COLLATE NOCASE,
  f_일메모배경색 TEXT COLLATE NOCASE,
  f_월메모배경색 TEXT COLLATE NOCASE,
  f_주월오늘배경색 TEXT COLLATE NOCASE,
  f_주월일요일배경색 TEXT COLLATE NOCASE,
  f_주월평일배경색 TEXT COLLATE NOCASE,
  f_월간다른달배경색 TEXT COLLATE NOCASE,
  f_일메모이름 TEXT COLLATE NOCASE,
  f_월메모이름 TEXT COLLATE NOCASE,
  f_메모열람확인 TEXT COLLATE NOCASE,
  f_명함열람확인 TEXT COLLATE NOCASE,
  f_경구순서 TEXT COLLATE NOCASE,
  f_ftp주소 TEXT COLLATE NOCASE,
  f_ftp저장폴더 TEXT COLLATE NOCASE,
  f_ftp사용자id TEXT COLLATE NOCASE,
  f_ftp비번 TEXT COLLATE NOCASE,
  f_ftp포트 TEXT COLLATE NOCASE,
  f_ftp연결모드 TEXT COLLATE NOCASE
);
CREATE TABLE T_JusoOption (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_주소란표시순서 TEXT COLLATE NOCASE,
  f_주소록홀수줄배경색 TEXT COLLATE NOCASE,
  f_주소록홀수줄배경색여부 TEXT COLLATE NOCASE,
  f_메모자동줄바꿈 TEXT COLLATE NOCASE,
  f_메모인증여부 TEXT COLLATE NOCASE,
  f_메모코드증가번호 TEXT COLLATE NOCASE,
  f_사진드라이브 TEXT COLLATE NOCASE,
  f_주소라벨기본설정 TEXT COLLATE NOCASE,
  f_라벨셋1 TEXT COLLATE NOCASE,
  f_라벨셋2 TEXT COLLATE NOCASE,
  f_라벨셋3 TEXT COLLATE NOCASE,
  f_라벨셋4 TEXT COLLATE NOCASE,
  f_라벨셋5인덱스 TEXT COLLATE NOCASE
);
CREATE TABLE T_Columnwv (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_name TEXT COLLATE NOCASE,
  f_col1w TEXT COLLATE NOCASE,
  f_col1v TEXT COLLATE NOCASE,
  f_col2w TEXT COLLATE NOCASE,
  f_col2v TEXT COLLATE NOCASE,
  f_col3w TEXT COLLATE NOCASE,
  f_col3v TEXT COLLATE NOCASE,
  f_col4w TEXT COLLATE NOCASE,
  f_col4v TEXT COLLATE NOCASE,
  f_col5w TEXT COLLATE NOCASE,
  f_col5v TEXT COLLATE NOCASE,
  f_col6w TEXT COLLATE NOCASE,
  f_col6v TEXT COLLATE NOCASE,
  f_col7w TEXT COLLATE NOCASE,
  f_col7v TEXT COLLATE NOCASE,
  f_col8w TEXT COLLATE NOCASE,
  f_col8v TEXT COLLATE NOCASE,
  f_col9w TEXT COLLATE NOCASE,
  f_col9v TEXT COLLATE NOCASE,
  f_col10w TEXT COLLATE NOCASE,
  f_col10v TEXT COLLATE NOCASE,
  f_col11w TEXT COLLATE NOCASE,
  f_col11v TEXT COLLATE NOCASE,
  f_col12w TEXT COLLATE NOCASE,
  f_col12v TEXT COLLATE NOCASE,
  f_col13w TEXT COLLATE NOCASE,
  f_col13v TEXT COLLATE NOCASE
);
CREATE TABLE T_Categori (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_소속 TEXT COLLATE NOCASE,
  f_코드 TEXT COLLATE NOCASE,
  f_이름 TEXT COLLATE NOCASE,
  f_필터 TEXT COLLATE NOCASE,
  f_카테고리색 TEXT COLLATE NOCASE DEFAULT '-1',
  f_카테고리순서 INTEGER DEFAULT 1,
  f_카테고리글자색 TEXT COLLATE NOCASE DEFAULT '-16777216'
);
CREATE TABLE T_Task (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_년월일 TEXT COLLATE NOCASE,
  f_시분초 TEXT COLLATE NOCASE,
  f_종료시간 TEXT COLLATE NOCASE,
  f_하루종일 TEXT COLLATE NOCASE,
  f_일정내용 TEXT COLLATE NOCASE,
  f_연결문자 TEXT COLLATE NOCASE,
  f_카테고리 TEXT COLLATE NOCASE,
  f_완료 TEXT COLLATE NOCASE,
  f_우선순위 TEXT COLLATE NOCASE,
  f_이전예고일 TEXT COLLATE NOCASE,
  f_이후예고일 TEXT COLLATE NOCASE,
  f_알람유무 TEXT COLLATE NOCASE,
  f_링크유무 TEXT COLLATE NOCASE,
  f_글자굵게 TEXT COLLATE NOCASE,
  f_글자색 TEXT COLLATE NOCASE,
  f_글자색여부 TEXT COLLATE NOCASE DEFAULT '0',
  f_입력일시 TEXT COLLATE NOCASE,
  f_삭제여부 TEXT COLLATE NOCASE DEFAULT '0',
  f_인명참여여부 TEXT COLLATE NOCASE DEFAULT '0'
);
CREATE TABLE T_TodoTask (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_추진내용 TEXT COLLATE NOCASE,
  f_카테고리 TEXT COLLATE NOCASE,
  f_시작일시 TEXT COLLATE NOCASE,
  f_예정일시 TEXT COLLATE NOCASE,
  f_완료일시 TEXT COLLATE NOCASE,
  f_완료 TEXT COLLATE NOCASE,
  f_상태 TEXT COLLATE NOCASE,
  f_우선순위 TEXT COLLATE NOCASE,
  f_링크유무 TEXT COLLATE NOCASE,
  f_글자굵게 TEXT COLLATE NOCASE,
  f_글자색 TEXT COLLATE NOCASE,
  f_글자색여부 TEXT COLLATE NOCASE DEFAULT '0',
  f_입력일시 TEXT COLLATE NOCASE,
  f_삭제여부 TEXT COLLATE NOCASE DEFAULT '0'
);
CREATE TABLE T_Holiday (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_년월일 TEXT COLLATE NOCASE,
  f_시분초 TEXT COLLATE NOCASE,
  f_특기내용 TEXT COLLATE NOCASE,
  f_음력 TEXT COLLATE NOCASE,
  f_반복 TEXT COLLATE NOCASE,
  f_주순서 TEXT COLLATE NOCASE,
  f_요일 TEXT COLLATE NOCASE,
  f_카테고리 TEXT COLLATE NOCASE,
  f_이전예고일 TEXT COLLATE NOCASE,
  f_이후예고일 TEXT COLLATE NOCASE,
  f_특기연결1 TEXT COLLATE NOCASE,
  f_특기연결2 TEXT COLLATE NOCASE,
  f_주년표시 TEXT COLLATE NOCASE,
  f_알람구분 TEXT COLLATE NOCASE,
  f_알람예고일 TEXT COLLATE NOCASE,
  f_글자색 TEXT COLLATE NOCASE,
  f_글자굵게 TEXT COLLATE NOCASE,
  f_글자색여부 TEXT COLLATE NOCASE DEFAULT '0',
  f_삭제여부 TEXT COLLATE NOCASE DEFAULT '0'
);
CREATE TABLE T_Daymemo (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_년월일 TEXT COLLATE NOCASE,
  f_일메모 TEXT COLLATE NOCASE,
  f_입력일시 TEXT COLLATE NOCASE,
  f_삭제여부 TEXT COLLATE NOCASE DEFAULT '0'
);
CREATE TABLE T_Monthmemo (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_년월 TEXT COLLATE NOCASE,
  f_월메모 TEXT COLLATE NOCASE,
  f_입력일시 TEXT COLLATE NOCASE,
  f_삭제여부 TEXT COLLATE NOCASE DEFAULT '0'
);
CREATE TABLE T_Memo (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_메모철코드 TEXT COLLATE NOCASE,
  f_제목 TEXT COLLATE NOCASE,
  f_본문 TEXT COLLATE NOCASE,
  f_본문텍스트 TEXT COLLATE NOCASE,
  f_비밀글 TEXT COLLATE NOCASE,
  f_입력일 TEXT COLLATE NOCASE,
  f_수정일 TEXT COLLATE NOCASE,
  f_삭제여부 TEXT COLLATE NOCASE DEFAULT '0'
);
CREATE TABLE T_MemoChul (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_메모철코드 TEXT COLLATE NOCASE,
  f_메모철제목 TEXT COLLATE NOCASE,
  f_메모철내용 TEXT COLLATE NOCASE,
  f_상위메모철 TEXT COLLATE NOCASE,
  f_삭제여부 TEXT COLLATE NOCASE DEFAULT '0'
);
CREATE TABLE T_Juso (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_그룹 TEXT COLLATE NOCASE,
  f_성명 TEXT COLLATE NOCASE,
  f_직책 TEXT COLLATE NOCASE,
  f_회사명 TEXT COLLATE NOCASE,
  f_부서 TEXT COLLATE NOCASE,
  f_회사전화 TEXT COLLATE NOCASE,
  f_자택전화 TEXT COLLATE NOCASE,
  f_휴대폰 TEXT COLLATE NOCASE,
  f_팩스 TEXT COLLATE NOCASE,
  f_홈페이지 TEXT COLLATE NOCASE,
  f_이메일 TEXT COLLATE NOCASE,
  f_생일 TEXT COLLATE NOCASE,
  f_생일음력 TEXT COLLATE NOCASE,
  f_기념일 TEXT COLLATE NOCASE,
  f_기념일음력 TEXT COLLATE NOCASE,
  f_회사우편 TEXT COLLATE NOCASE,
  f_회사주소1 TEXT COLLATE NOCASE,
  f_회사주소2 TEXT COLLATE NOCASE,
  f_자택우편 TEXT COLLATE NOCASE,
  f_자택주소1 TEXT COLLATE NOCASE,
  f_자택주소2 TEXT COLLATE NOCASE,
  f_사용자1 TEXT COLLATE NOCASE,
  f_사용자2 TEXT COLLATE NOCASE,
  f_사용자3 TEXT COLLATE NOCASE,
  f_사용자4 TEXT COLLATE NOCASE,
  f_사용자5 TEXT COLLATE NOCASE,
  f_사용자6 TEXT COLLATE NOCASE,
  f_라벨인쇄회사 TEXT COLLATE NOCASE,
  f_라벨인쇄존칭 TEXT COLLATE NOCASE,
  f_메모 TEXT COLLATE NOCASE,
  f_사진주소 TEXT COLLATE NOCASE,
  f_입력일 TEXT COLLATE NOCASE,
  f_수정일 TEXT COLLATE NOCASE,
  f_주소전환회사 TEXT COLLATE NOCASE,
  f_특기연결1 TEXT COLLATE NOCASE,
  f_특기연결2 TEXT COLLATE NOCASE,
  f_삭제여부 TEXT COLLATE NOCASE DEFAULT '0'
);
CREATE TABLE T_JusoName (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_구분 TEXT COLLATE NOCASE,
  f_그룹 TEXT COLLATE NOCASE,
  f_성명 TEXT COLLATE NOCASE,
  f_직책 TEXT COLLATE NOCASE,
  f_회사명 TEXT COLLATE NOCASE,
  f_부서 TEXT COLLATE NOCASE,
  f_회사전화 TEXT COLLATE NOCASE,
  f_자택전화 TEXT COLLATE NOCASE,
  f_휴대폰 TEXT COLLATE NOCASE,
  f_팩스 TEXT COLLATE NOCASE,
  f_홈페이지 TEXT COLLATE NOCASE,
  f_이메일 TEXT COLLATE NOCASE,
  f_생일 TEXT COLLATE NOCASE,
  f_기념일 TEXT COLLATE NOCASE,
  f_회사우편 TEXT COLLATE NOCASE,
  f_회사주소 TEXT COLLATE NOCASE,
  f_자택우편 TEXT COLLATE NOCASE,
  f_자택주소 TEXT COLLATE NOCASE,
  f_라벨인쇄 TEXT COLLATE NOCASE,
  f_사용자1 TEXT COLLATE NOCASE,
  f_사용자2 TEXT COLLATE NOCASE,
  f_사용자3 TEXT COLLATE NOCASE,
  f_사용자4 TEXT COLLATE NOCASE,
  f_사용자5 TEXT COLLATE NOCASE,
  f_사용자6 TEXT COLLATE NOCASE,
  f_메모 TEXT COLLATE NOCASE,
  f_테두리옵션 TEXT COLLATE NOCASE
);
CREATE TABLE T_Halalarm (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_일정코드 INTEGER,
  f_알람시간 TEXT COLLATE NOCASE,
  f_알람몇분전 TEXT COLLATE NOCASE,
  f_알람소리 TEXT COLLATE NOCASE
);
CREATE TABLE T_TaskJuso (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_일정코드 INTEGER,
  f_주소록코드 INTEGER,
  f_그룹 TEXT COLLATE NOCASE,
  f_이름 TEXT COLLATE NOCASE,
  f_구분 TEXT COLLATE NOCASE
);
CREATE TABLE T_Link (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_코드 INTEGER,
  f_링크 TEXT COLLATE NOCASE,
  f_순서 TEXT COLLATE NOCASE,
  f_구분 TEXT COLLATE NOCASE
);
CREATE TABLE T_Mailalarm (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_순서 TEXT COLLATE NOCASE,
  f_사용 TEXT COLLATE NOCASE,
  f_내용 TEXT COLLATE NOCASE,
  f_일 TEXT COLLATE NOCASE,
  f_월 TEXT COLLATE NOCASE,
  f_화 TEXT COLLATE NOCASE,
  f_수 TEXT COLLATE NOCASE,
  f_목 TEXT COLLATE NOCASE,
  f_금 TEXT COLLATE NOCASE,
  f_토 TEXT COLLATE NOCASE,
  f_소리 TEXT COLLATE NOCASE,
  f_시분초1 TEXT COLLATE NOCASE,
  f_시분초2 TEXT COLLATE NOCASE,
  f_시분초3 TEXT COLLATE NOCASE,
  f_시분초4 TEXT COLLATE NOCASE,
  f_시분초5 TEXT COLLATE NOCASE
);
CREATE TABLE T_Mailalarmdelay (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_매일알람코드 INTEGER,
  f_알람시간 TEXT COLLATE NOCASE,
  f_설정시간 TEXT COLLATE NOCASE
);
CREATE TABLE T_PrintTask (
  f_id INTEGER PRIMARY KEY AUTOINCREMENT,
  f_일자 TEXT COLLATE NOCASE,
  f_시간 TEXT COLLATE NOCASE,
  f_내용 TEXT COLLATE NOCASE,
  f_카테고리 TEXT COLLATE NOCASE,
  f_종류 TEXT COLLATE NOCASE,
  f_완료 TEXT COLLATE NOCASE,
  f_알람 TEXT COLLATE NOCASE,
  f_예고일 TEXT COLLATE NOCASE,
  f_반복기간 TEXT COLLATE NOCASE
);

-- Settings: data-file version 20150201 (no upgrade is due), program version 4.1.3.
INSERT INTO T_Option (f_db수정일,f_프로그램버전,f_필터유무,f_첫화면,f_비번,f_스케줄러이름,f_마지막알림일,f_알림실행간격,f_프로그램종료일자,f_자동백업순서,f_카테고리증가값,f_트레이비번,f_트레이종료,f_마지막일정배경색,f_높은우선순위배경색,f_홀수줄배경색,f_홀수줄배경색여부,f_완료시글자색,f_알람기본소리,f_알람울림모드,f_특기알람기본소리,f_특기기본글자색,f_추진기본글자색,f_일정정렬,f_추진정렬,f_완료추진숨김,f_완료추진숨김일,f_일정내용한줄,f_추진내용한줄,f_월간일정내용한줄,f_주간일정내용한줄,f_월간시간표시,f_주간시간표시,f_일간달력주번표시,f_주간달력주번표시,f_주간보기일토,f_일정란표시순서,f_추진란표시순서,f_일추카테고리,f_일추글자색,f_일추글자굵게,f_일추알람,f_일추이전예고일,f_일추이후예고일,f_일추하루종일) VALUES ('20150201','4.1.3','011','월별','','','20150201','5','20150201000000','0','2','0','0','-1','-1','-1572890','1','','기본파일','1','기본파일','-16777216','-16777216','1','1','0','7','0','0','0','0','1','1','0','0','1','00010203040506070809101112131415161718192021222324252627','00010203040506070809101112131415161718192021222324252627','i0','-16777216','0','0000','0','0','0');
INSERT INTO T_Option2 (f_일정배경색,f_추진배경색,f_특기배경색,f_일메모배경색,f_월메모배경색,f_주월오늘배경색,f_주월일요일배경색,f_주월평일배경색,f_월간다른달배경색,f_일메모이름,f_월메모이름,f_메모열람확인,f_명함열람확인,f_경구순서,f_ftp주소,f_ftp저장폴더,f_ftp사용자id,f_ftp비번,f_ftp포트,f_ftp연결모드) VALUES ('-1','-1','-1','-1','-1','-256','-1','-1','-2894893','일메모','월메모','0','0','1','','','','','0','0');
INSERT INTO T_JusoOption (f_주소란표시순서,f_주소록홀수줄배경색,f_주소록홀수줄배경색여부,f_메모자동줄바꿈,f_메모인증여부,f_메모코드증가번호,f_사진드라이브,f_주소라벨기본설정,f_라벨셋1,f_라벨셋2,f_라벨셋3,f_라벨셋4,f_라벨셋5인덱스) VALUES ('00010203040506070809101112131415161718192021222324252627','-1572890','1','1','1','0','','0','00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200','00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200','00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200','00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200','0');

-- Column widths (percent of the grid) and visibility of the grids, as their "default" menus set them.
INSERT INTO T_Columnwv (f_name,f_col1w,f_col1v,f_col2w,f_col2v,f_col3w,f_col3v,f_col4w,f_col4v,f_col5w,f_col5v,f_col6w,f_col6v,f_col7w,f_col7v,f_col8w,f_col8v,f_col9w,f_col9v,f_col10w,f_col10v,f_col11w,f_col11v,f_col12w,f_col12v,f_col13w,f_col13v) VALUES ('일정','10','1','10','0','4','1','8','1','48','1','5','1','5','1','5','1','5','1','10','1','10','1','10','1','10','1');
INSERT INTO T_Columnwv (f_name,f_col1w,f_col1v,f_col2w,f_col2v,f_col3w,f_col3v,f_col4w,f_col4v,f_col5w,f_col5v,f_col6w,f_col6v,f_col7w,f_col7v,f_col8w,f_col8v,f_col9w,f_col9v,f_col10w,f_col10v,f_col11w,f_col11v,f_col12w,f_col12v,f_col13w,f_col13v) VALUES ('추진','5','1','8','1','46','1','13','1','13','1','5','1','5','1','5','1','10','1','10','1','10','1','10','1','10','1');
INSERT INTO T_Columnwv (f_name,f_col1w,f_col1v,f_col2w,f_col2v,f_col3w,f_col3v,f_col4w,f_col4v,f_col5w,f_col5v,f_col6w,f_col6v,f_col7w,f_col7v,f_col8w,f_col8v,f_col9w,f_col9v,f_col10w,f_col10v,f_col11w,f_col11v,f_col12w,f_col12v,f_col13w,f_col13v) VALUES ('통합검색','10','1','10','1','10','1','40','1','10','1','10','1','10','1','10','1','10','1','10','1','10','1','10','1','10','1');
INSERT INTO T_Columnwv (f_name,f_col1w,f_col1v,f_col2w,f_col2v,f_col3w,f_col3v,f_col4w,f_col4v,f_col5w,f_col5v,f_col6w,f_col6v,f_col7w,f_col7v,f_col8w,f_col8v,f_col9w,f_col9v,f_col10w,f_col10v,f_col11w,f_col11v,f_col12w,f_col12v,f_col13w,f_col13v) VALUES ('특기','93','1','7','1','10','1','10','1','10','1','10','1','10','1','10','1','10','1','10','1','10','1','10','1','10','1');
INSERT INTO T_Columnwv (f_name,f_col1w,f_col1v,f_col2w,f_col2v,f_col3w,f_col3v,f_col4w,f_col4v,f_col5w,f_col5v,f_col6w,f_col6v,f_col7w,f_col7v,f_col8w,f_col8v,f_col9w,f_col9v,f_col10w,f_col10v,f_col11w,f_col11v,f_col12w,f_col12v,f_col13w,f_col13v) VALUES ('주소록1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1');
INSERT INTO T_Columnwv (f_name,f_col1w,f_col1v,f_col2w,f_col2v,f_col3w,f_col3v,f_col4w,f_col4v,f_col5w,f_col5v,f_col6w,f_col6v,f_col7w,f_col7v,f_col8w,f_col8v,f_col9w,f_col9v,f_col10w,f_col10v,f_col11w,f_col11v,f_col12w,f_col12v,f_col13w,f_col13v) VALUES ('주소록2','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1','100','1');

-- Base categories: i0/t0 are "no category" (never listed), then the schedule and special-day ones, and
-- the address book's group j1 (the address book needs one; j1 is the group contacts fall back to).
INSERT INTO T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서) VALUES ('일정','i0','','1','-1','-16777216',1);
INSERT INTO T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서) VALUES ('일정','i1','업무','1','-198000','-16777216',2);
INSERT INTO T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서) VALUES ('일정','i2','개인','1','-8859288','-16777216',3);
INSERT INTO T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서) VALUES ('특기','t0','','1','-1','-16777216',1);
INSERT INTO T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서) VALUES ('특기','t1','공휴일','1','-4122075','-1',2);
INSERT INTO T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서) VALUES ('특기','t2','기념일','1','-410999','-16777216',3);
INSERT INTO T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서) VALUES ('주소록','j1','일반','1','-1','-16777216',1);

-- Address card layout: captions, colours, places (row-column) and lengths of the fields.
INSERT INTO T_JusoName (f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션) VALUES ('이름','그룹','성명','직책','회사명','부서','회사전화','자택전화','휴대폰','팩스','홈페이지','이메일','생일','기념일','회사우편','회사주소','자택우편','자택주소','라벨인쇄','사용자1','사용자2','사용자3','사용자4','사용자5','사용자6','메모','1');
INSERT INTO T_JusoName (f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션) VALUES ('배경색','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','-1','');
INSERT INTO T_JusoName (f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션) VALUES ('글자색','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','-16777216','');
INSERT INTO T_JusoName (f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션) VALUES ('위치','1-1','2-1','3-1','4-1','5-1','6-1','6-2','7-1','7-2','8-1','8-2','9-1','9-2','10-1','11-1','12-1','13-1','14-1','15-1','15-2','16-1','16-2','17-1','17-2','','');
INSERT INTO T_JusoName (f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션) VALUES ('길이','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','1','');

-- Memo manager: the first folder (node G1), which a new settings file names as the last used node.
INSERT INTO T_MemoChul (f_메모철코드,f_메모철제목,f_메모철내용,f_상위메모철,f_삭제여부) VALUES ('M0','메모','','0','0');

-- Daily alarms: the 34 slots that the alarm form and the old-version transfer update.
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('1','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('2','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('3','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('4','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('5','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('6','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('7','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('8','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('9','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('10','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('11','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('12','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('13','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('14','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('15','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('16','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('17','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('18','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('19','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('20','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('21','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('22','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('23','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('24','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('25','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('26','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('27','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('28','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('29','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('30','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('31','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('32','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('33','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
INSERT INTO T_Mailalarm (f_순서,f_사용,f_내용,f_일,f_월,f_화,f_수,f_목,f_금,f_토,f_소리,f_시분초1,f_시분초2,f_시분초3,f_시분초4,f_시분초5) VALUES ('34','0','','0','0','0','0','0','0','0','기본소리','00000n','00000n','00000n','00000n','00000n');
