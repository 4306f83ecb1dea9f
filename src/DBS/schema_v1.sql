-- AMS main database, version 1 (tables and seed rows). ChkDBpatch (modMain_dbPatch.vb) takes it to version 6.
-- Load into an empty database created with CHARACTER SET euckr COLLATE euckr_korean_ci (db-setup.sh does this).
SET NAMES utf8mb4;

CREATE TABLE dbversion (
  dbid VARCHAR(20) NOT NULL, ver INT NOT NULL, rgster VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (dbid, ver)
) ENGINE=InnoDB;

CREATE TABLE options (
  optname VARCHAR(100) NOT NULL, optvalue VARCHAR(1000) NOT NULL DEFAULT '',
  PRIMARY KEY (optname)
) ENGINE=InnoDB;

CREATE TABLE codebases (
  cdediv CHAR(3) NOT NULL, code INT NOT NULL, cdname VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (cdediv, code)
) ENGINE=InnoDB;

CREATE TABLE codetree (
  code VARCHAR(10) NOT NULL, cdname VARCHAR(50) NOT NULL DEFAULT '', pcode VARCHAR(10) NOT NULL DEFAULT '',
  sortn INT NOT NULL DEFAULT 0, lv INT NOT NULL DEFAULT 0,
  pname1 VARCHAR(50) NOT NULL DEFAULT '', pname2 VARCHAR(50) NOT NULL DEFAULT '', pname3 VARCHAR(50) NOT NULL DEFAULT '',
  reg_ucode VARCHAR(6) NOT NULL DEFAULT '', frstdttm TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (code), KEY (pcode)
) ENGINE=InnoDB;

CREATE TABLE authgroup (
  code VARCHAR(3) NOT NULL, cdname VARCHAR(50) NOT NULL DEFAULT '', bigo VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (code)
) ENGINE=InnoDB;

CREATE TABLE authitem (
  code VARCHAR(30) NOT NULL, divname VARCHAR(30) NOT NULL DEFAULT '', cdname VARCHAR(50) NOT NULL DEFAULT '',
  itemwrite INT NOT NULL DEFAULT 0, sortnum INT NOT NULL DEFAULT 0,
  PRIMARY KEY (code)
) ENGINE=InnoDB;

CREATE TABLE auths (
  grpcode VARCHAR(3) NOT NULL, itemcode VARCHAR(30) NOT NULL, writeauth INT NOT NULL DEFAULT 0,
  PRIMARY KEY (grpcode, itemcode),
  FOREIGN KEY (grpcode) REFERENCES authgroup (code) ON DELETE CASCADE
) ENGINE=InnoDB;

CREATE TABLE local_user (
  code VARCHAR(6) NOT NULL, username VARCHAR(10) NOT NULL DEFAULT '', loginid VARCHAR(30) NOT NULL DEFAULT '',
  loginpwd VARCHAR(50) NOT NULL DEFAULT '', deptcode VARCHAR(10) NOT NULL DEFAULT '', authcode VARCHAR(3) NOT NULL DEFAULT '',
  jobclass VARCHAR(30) NOT NULL DEFAULT '', telno1 VARCHAR(30) NOT NULL DEFAULT '', hpno VARCHAR(30) NOT NULL DEFAULT '',
  email VARCHAR(100) NOT NULL DEFAULT '', bigo VARCHAR(200) NOT NULL DEFAULT '', hidden INT NOT NULL DEFAULT 0,
  reg_ucode VARCHAR(6) NOT NULL DEFAULT '', frstdttm TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (code)
) ENGINE=InnoDB;

CREATE TABLE customer (
  code VARCHAR(6) NOT NULL, compname VARCHAR(100) NOT NULL DEFAULT '', ceoname VARCHAR(50) NOT NULL DEFAULT '',
  compsn VARCHAR(20) NOT NULL DEFAULT '', telno1 VARCHAR(30) NOT NULL DEFAULT '', fax VARCHAR(30) NOT NULL DEFAULT '',
  hpno VARCHAR(30) NOT NULL DEFAULT '', charge VARCHAR(50) NOT NULL DEFAULT '', zipcode VARCHAR(10) NOT NULL DEFAULT '',
  addr VARCHAR(200) NOT NULL DEFAULT '', email VARCHAR(100) NOT NULL DEFAULT '', bigo VARCHAR(200) NOT NULL DEFAULT '',
  reg_ucode VARCHAR(6) NOT NULL DEFAULT '', frstdttm TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (code)
) ENGINE=InnoDB;

CREATE TABLE depre_codes (
  code INT NOT NULL, cdname VARCHAR(50) NOT NULL DEFAULT '', dep_type INT NOT NULL DEFAULT 0,
  dep_years INT NOT NULL DEFAULT 0, dec_round INT NOT NULL DEFAULT 0, bigo VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (code)
) ENGINE=InnoDB;

-- Column order is the list copied by frmPdaExport; Patch_v2 appends ufield5..8, Patch_v3 widens img1..6.
CREATE TABLE assets (
  code INT NOT NULL AUTO_INCREMENT, assetname VARCHAR(100) NOT NULL, modelname VARCHAR(100) NOT NULL DEFAULT '',
  serialno VARCHAR(100) NOT NULL DEFAULT '', spec VARCHAR(100) NOT NULL DEFAULT '', bcode VARCHAR(30) NOT NULL DEFAULT '',
  usestat INT NOT NULL DEFAULT 0, buydate VARCHAR(10) NOT NULL DEFAULT '', buyamount DOUBLE NOT NULL DEFAULT 0,
  enddate VARCHAR(10) NOT NULL DEFAULT '', itemcode VARCHAR(10) NOT NULL, zonecode VARCHAR(10) NOT NULL,
  deptcode VARCHAR(10) NOT NULL, offrcode VARCHAR(6) NOT NULL DEFAULT '', usercode VARCHAR(6) NOT NULL DEFAULT '',
  custcode VARCHAR(6) NOT NULL DEFAULT '', bigo VARCHAR(100) NOT NULL DEFAULT '', hidden INT NOT NULL DEFAULT 0,
  ufield1 VARCHAR(100) NOT NULL DEFAULT '', ufield2 VARCHAR(100) NOT NULL DEFAULT '',
  ufield3 VARCHAR(100) NOT NULL DEFAULT '', ufield4 VARCHAR(100) NOT NULL DEFAULT '',
  reg_ucode VARCHAR(6) NOT NULL DEFAULT '', frstdttm TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  dep_skip INT NOT NULL DEFAULT 0, dep_code INT NOT NULL DEFAULT 0, dep_years INT NULL DEFAULT NULL,
  dep_last DOUBLE NOT NULL DEFAULT 0, dep_rate DOUBLE NOT NULL DEFAULT 0, dep_amt DOUBLE NOT NULL DEFAULT 0,
  img1 BLOB NULL, img2 BLOB NULL, img3 BLOB NULL, img4 BLOB NULL, img5 BLOB NULL, img6 BLOB NULL,
  PRIMARY KEY (code)
) ENGINE=InnoDB;

-- Deleting an asset deletes its history, repairs, lends, memos and stock-taking rows (frmAssetsMast.List.vb message).
CREATE TABLE asset_history (
  code INT NOT NULL AUTO_INCREMENT, asetcode INT NOT NULL, histtype VARCHAR(50) NOT NULL DEFAULT '',
  valold VARCHAR(200) NOT NULL DEFAULT '', valnew VARCHAR(200) NOT NULL DEFAULT '', reg_ucode VARCHAR(6) NOT NULL DEFAULT '',
  hidden INT NOT NULL DEFAULT 0, frstdttm TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (code),
  FOREIGN KEY (asetcode) REFERENCES assets (code) ON DELETE CASCADE
) ENGINE=InnoDB;

CREATE TABLE asset_repair (
  code INT NOT NULL AUTO_INCREMENT, asetcode INT NOT NULL, regdate VARCHAR(10) NOT NULL DEFAULT '',
  regbigo VARCHAR(200) NOT NULL DEFAULT '', enddate VARCHAR(10) NOT NULL DEFAULT '', endbigo VARCHAR(200) NOT NULL DEFAULT '',
  amount DOUBLE NOT NULL DEFAULT 0, custcode VARCHAR(6) NOT NULL DEFAULT '', reg_ucode VARCHAR(6) NOT NULL DEFAULT '',
  frstdttm TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (code),
  FOREIGN KEY (asetcode) REFERENCES assets (code) ON DELETE CASCADE
) ENGINE=InnoDB;

CREATE TABLE asset_lend (
  code INT NOT NULL AUTO_INCREMENT, asetcode INT NOT NULL, regdate VARCHAR(10) NOT NULL DEFAULT '',
  regbigo VARCHAR(200) NOT NULL DEFAULT '', enddate VARCHAR(10) NOT NULL DEFAULT '', endbigo VARCHAR(200) NOT NULL DEFAULT '',
  usercode VARCHAR(6) NOT NULL DEFAULT '', custcode VARCHAR(6) NOT NULL DEFAULT '', reg_ucode VARCHAR(6) NOT NULL DEFAULT '',
  frstdttm TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (code),
  FOREIGN KEY (asetcode) REFERENCES assets (code) ON DELETE CASCADE
) ENGINE=InnoDB;

CREATE TABLE asset_memo (
  code INT NOT NULL AUTO_INCREMENT, asetcode INT NOT NULL, regdate VARCHAR(10) NOT NULL DEFAULT '',
  bigo VARCHAR(2000) NOT NULL DEFAULT '', reg_ucode VARCHAR(6) NOT NULL DEFAULT '',
  frstdttm TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (code),
  FOREIGN KEY (asetcode) REFERENCES assets (code) ON DELETE CASCADE
) ENGINE=InnoDB;

-- itemcode/zonecode/deptcode NULL = all. Patch_v5 adds pda_inout, pda_outtime, pda_intime.
CREATE TABLE stocktaking_m (
  code INT NOT NULL AUTO_INCREMENT, regdate VARCHAR(10) NOT NULL, resultm INT NOT NULL DEFAULT 0,
  itemcode VARCHAR(10) NULL DEFAULT NULL, zonecode VARCHAR(10) NULL DEFAULT NULL, deptcode VARCHAR(10) NULL DEFAULT NULL,
  offrcode VARCHAR(6) NOT NULL DEFAULT '', bigo VARCHAR(100) NOT NULL DEFAULT '', reg_ucode VARCHAR(6) NOT NULL DEFAULT '',
  frstdttm TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (code)
) ENGINE=InnoDB;

CREATE TABLE stocktaking_t (
  mcode INT NOT NULL, asetcode INT NOT NULL, resultd INT NOT NULL DEFAULT 0, bigo VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (mcode, asetcode),
  FOREIGN KEY (mcode) REFERENCES stocktaking_m (code) ON DELETE CASCADE,
  FOREIGN KEY (asetcode) REFERENCES assets (code) ON DELETE CASCADE
) ENGINE=InnoDB;

-- Patch_v4 adds reg_status and count.
CREATE TABLE pda_regist (
  idx INT NOT NULL AUTO_INCREMENT, pda_key VARCHAR(100) NOT NULL DEFAULT '', pda_name VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (idx)
) ENGINE=InnoDB;

INSERT INTO dbversion (dbid, ver, rgster) VALUES ('main', 1, '');

INSERT INTO codebases (cdediv, code, cdname) VALUES
 ('001',0,'사용'), ('001',10,'수리'), ('001',11,'대여'), ('001',12,'불용'), ('001',20,'분실'), ('001',21,'폐기'),
 ('002',0,'실사전'), ('002',1,'일치'), ('002',2,'불일치'),
 ('003',0,'정액법'), ('003',1,'정률법'),
 ('004',0,'반올림'), ('004',1,'올림'), ('004',2,'버림');

INSERT INTO codetree (code, cdname, pcode, sortn, lv) VALUES
 ('I000000000','품목','',1,0), ('Z000000000','위치','',1,0), ('D000000000','부서','',1,0);

INSERT INTO authgroup (code, cdname) VALUES ('000','관리자');

INSERT INTO local_user (code, username, loginid, loginpwd, deptcode, authcode)
 VALUES ('000000','관리자','ADMIN','','D000000000','000');

-- Every permission name the code checks; itemwrite 1 where it also checks the write right.
INSERT INTO authitem (code, divname, cdname, itemwrite, sortnum) VALUES
 ('mnuBaseItem','기초등록','품목관리',1,110), ('mnuBaseZone','기초등록','위치관리',1,120),
 ('mnuBaseDept','기초등록','부서관리',1,130), ('mnuBaseCustomer','기초등록','업체관리',1,140),
 ('mnuBaseAuth','기초등록','권한관리',1,150), ('mnuBaseUser','기초등록','사원관리',1,160),
 ('mnuOptionsDB','기초등록','환경설정(공통)',1,170), ('mnuOptionsPC','기초등록','환경설정(개별)',1,180),
 ('mnuAssetManage','자산등록','자산관리',1,210), ('mnuAssetMaHist','자산등록','자산관리-변경내역',0,220),
 ('mnuAssetMaRepa','자산등록','자산관리-수리내역',0,230), ('mnuAssetMaLend','자산등록','자산관리-대여내역',0,240),
 ('mnuAssetMaMemo','자산등록','자산관리-메모',0,250),
 ('mnuAssetRpt','자산조회','자산 현황',0,310), ('mnuAssetHistoryRpt','자산조회','자산 변경 내역',0,320),
 ('mnuAssetRepairRpt','자산조회','자산 수리 내역',0,330), ('mnuAssetLendRpt','자산조회','자산 대여 내역',0,340),
 ('mnuAssetMemoRpt','자산조회','자산 메모 내역',0,350), ('mnuAssetCard','자산조회','자산 이력카드',0,360),
 ('mnuAssetGraph','자산조회','자산 그래프',0,370), ('mnuAssetSum','자산조회','자산 집계',0,380),
 ('mnuDepreManage','감가상각','감가상각 관리',0,410), ('mnuDepreRpt10','감가상각','감가상각 명세서',0,420),
 ('mnuDepreRpt20','감가상각','감가상각 총괄표',0,430), ('mnuDepreCode','감가상각','계정과목 관리',1,440),
 ('mnuDepreOption','감가상각','감가상각 환경설정',0,450),
 ('mnuStocktaking','재물조사','재물조사관리',0,510),
 ('mnuToolBackup','보조관리','데이터 백업/복원',0,610), ('mnuToolimport','보조관리','엑셀 데이터 가져오기',0,620),
 ('mnuToolClear','보조관리','데이터 초기화',0,630),
 ('mnuPdaExport','PDA','PDA로 데이터 내보내기',0,710), ('mnuPdaImport','PDA','PDA의 데이터 가져오기',0,720),
 ('mnuPdaRegist','PDA','PDA 사용등록',0,730), ('mnuPdaInstall','PDA','PDA 프로그램 설치',0,740),
 ('etcExcelExp','기타','엑셀 내보내기',0,910), ('etcOtherDept','기타','타부서 자료 조회',0,920);
