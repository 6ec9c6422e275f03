-- TMS module database (MariaDB, utf8mb4). Reloading this file recreates every table empty.
SET NAMES utf8mb4;

DROP TABLE IF EXISTS S_TRUCK;
CREATE TABLE S_TRUCK (
  TRUCK_ID varchar(50) NOT NULL PRIMARY KEY,
  TRUCK_TYPE varchar(50), TRUCK_NO varchar(50), CT_VIN varchar(50), ENG_NO varchar(50),
  PEP_NUM varchar(20), CTDJ_DATE datetime, CT_BRAND varchar(100), CT_OWNER varchar(100),
  CT_BUY_DATE datetime, LIS_DATE datetime, YYZ_DATE datetime, CT_BF_DATE datetime,
  CT_TYPE varchar(100), CT_ZBZL varchar(20), CT_ZZL varchar(20), CT_HDZZL varchar(20),
  CT_ZQYZZL varchar(20), CT_CHANG varchar(20), CT_WIDTH varchar(20), CT_HIGH varchar(20),
  REMARK varchar(500),
  TRUCK_NO_G varchar(50), GUA_VIN varchar(50), GUADJ_DATE datetime, GUA_YXQ datetime,
  GUA_BRAND varchar(100), CHANG varchar(20), WIDTH varchar(20), HIGH varchar(20),
  GUA_TYPE varchar(100), GUA_YYDQ datetime, GUA_ZZL varchar(20), GUA_ZBZL varchar(20),
  GUA_HDZZL varchar(20), GUA_OWNER varchar(100), GUA_BUY_DATE datetime, GUA_BF_DATE datetime,
  JQX_DATE datetime, SYX_DATE datetime, HYX_DATE datetime, SZX_DATE datetime
) DEFAULT CHARSET=utf8mb4;

DROP TABLE IF EXISTS S_DRIVER;
CREATE TABLE S_DRIVER (
  DRIVER_ID varchar(50) NOT NULL PRIMARY KEY,
  DRIVER_NAME varchar(50), TEL varchar(50), GENDER varchar(10), VEHICLE_TYPE varchar(50),
  IDCARD_NO varchar(50), HOSE varchar(200), IN_DATE datetime, B_ZAIZHI varchar(10),
  CON_FROM datetime, CON_TO datetime, GJJ_NO varchar(50), SB_ADDR varchar(100),
  LIS_TO datetime, B_LIS_LONG varchar(10), CER_TO datetime, GZX_FROM datetime, GZX_TO datetime,
  YWX_FROM datetime, YWX_TO datetime, SB_FROM datetime, OUT_DATE datetime, SB_TO datetime,
  BANK varchar(100), ACCOUNT_NO varchar(50), REMARK varchar(500)
) DEFAULT CHARSET=utf8mb4;

DROP TABLE IF EXISTS S_OFFICIAL_CARS;
CREATE TABLE S_OFFICIAL_CARS (
  CAR_ID varchar(50) NOT NULL PRIMARY KEY,
  CAR_NO varchar(50), VIN varchar(50), MOTO_NO varchar(50), OWNER varchar(100), MODEL varchar(100),
  ZBZL varchar(20), EDZZL varchar(20), ZZL varchar(20), BUY_DATE datetime, SCRAP_DATE datetime,
  POLICY_HOLDER varchar(100), INSURED_PERSON varchar(100), LICENSE_EXPIRE datetime,
  JQX_NO varchar(50), JQX_EXPIRE datetime, SYX_NO varchar(50), SYX_EXPIRE datetime,
  YWX_NO varchar(50), YWX_EXPIRE datetime, INSURANCE_COMPANY varchar(100)
) DEFAULT CHARSET=utf8mb4;

DROP TABLE IF EXISTS IFM_ACCIDENT;
CREATE TABLE IFM_ACCIDENT (
  ACCIDENT_ID varchar(50) NOT NULL PRIMARY KEY,
  HAPPEN_DATE datetime, B_BAOAN varchar(10), BAOAN_NO varchar(50), HAPPEN_LOCATION varchar(200),
  ACCIDENT_REASON varchar(200), ME_TRUCK_NO varchar(50), ME_DRIVER varchar(50),
  OPP_TRUCK_NO varchar(50), OPP_DRIVER varchar(50), OPP_TEL varchar(50), AMOUNT decimal(12,2),
  REMARK varchar(500), AMOUNT_DRIVER decimal(12,2), AMOUNT_INVOICED decimal(12,2),
  DZ_DATE datetime, AMOUNT_LP decimal(12,2), AMOUNT_SS decimal(12,2), INSURANCE_COMPANY varchar(100),
  REJECT_REASON varchar(200), RESPONSIBILITY varchar(100), SOLVE_STATUS varchar(20),
  BAOXIAN_BACK varchar(20), B_JINBAO varchar(10)
) DEFAULT CHARSET=utf8mb4;

DROP TABLE IF EXISTS IFM_VIOLATION;
CREATE TABLE IFM_VIOLATION (
  VIOLATION_ID varchar(50) NOT NULL PRIMARY KEY,
  DECISION_NO varchar(50), TRUCK_TYPE varchar(50), VIOLATION_TYPE varchar(50),
  VIOLATION_CODE varchar(50), VIOLATION_LOCATION varchar(200), PUNISH varchar(200),
  IDEN_RESULT varchar(200), ACT_AMOUNT decimal(12,2), REMARK varchar(500), DRIVER varchar(50),
  TRUCK_NO varchar(50), VIOLATION_DATE datetime, VIOLATION_COUNT int, VIOLATION_BEHAVIOR varchar(200),
  SCORE int, B_SOLVE varchar(10), SOLVE_DATE datetime
) DEFAULT CHARSET=utf8mb4;

DROP TABLE IF EXISTS IFM_TRAINING;
CREATE TABLE IFM_TRAINING (
  TRAINING_ID varchar(50) NOT NULL PRIMARY KEY,
  TRAINING_DATE datetime, DRIVER varchar(50), TRUCK_NO varchar(50), TRAINING_TYPE varchar(50),
  TRAINING_CONTENT varchar(500), TRAINER varchar(50), TRAINING_PLACE varchar(200),
  REMARK varchar(500), CREATE_BY varchar(50), CREATE_DATE datetime
) DEFAULT CHARSET=utf8mb4;

-- Trucks and their drivers, the pick lists of the accident and violation dialogs.
DROP TABLE IF EXISTS IFM_TRUCK_DRIVER;
CREATE TABLE IFM_TRUCK_DRIVER (
  ID varchar(50) NOT NULL PRIMARY KEY,
  INTER_NO int, TRUCK_NO varchar(50), DRIVER_NAME varchar(50)
) DEFAULT CHARSET=utf8mb4;

-- Attachments of trucks, drivers, accidents and violations (ITEM_ID = the record's key).
DROP TABLE IF EXISTS IFM_TRUCK_DRIVER_ATTACHMENT;
CREATE TABLE IFM_TRUCK_DRIVER_ATTACHMENT (
  ATTACHMENT_ID varchar(50) NOT NULL PRIMARY KEY,
  ITEM_ID varchar(50), SEQ_NO int, NAME varchar(200), POSTFIX varchar(20),
  KEY IX_TDA_ITEM (ITEM_ID)
) DEFAULT CHARSET=utf8mb4;

DROP TABLE IF EXISTS IFM_OFFICIAL_CAR_ATTACHMENT;
CREATE TABLE IFM_OFFICIAL_CAR_ATTACHMENT (
  ATTACHMENT_ID varchar(50) NOT NULL PRIMARY KEY,
  ITEM_ID varchar(50), SEQ_NO int, NAME varchar(200), POSTFIX varchar(20),
  KEY IX_OCA_ITEM (ITEM_ID)
) DEFAULT CHARSET=utf8mb4;

-- Configuration: the grid of a BizType (its base query and columns) and its search conditions.
DROP TABLE IF EXISTS SYS_GRID;
CREATE TABLE SYS_GRID (
  BIZ_TYPE varchar(50) NOT NULL PRIMARY KEY,
  SQL_TEXT varchar(1000) NOT NULL
) DEFAULT CHARSET=utf8mb4;

DROP TABLE IF EXISTS SYS_GRID_COLUMN;
CREATE TABLE SYS_GRID_COLUMN (
  BIZ_TYPE varchar(50) NOT NULL, SEQ_NO int NOT NULL,
  FIELD_NAME varchar(50) NOT NULL, CAPTION varchar(100) NOT NULL,
  VISIBLE int NOT NULL DEFAULT 1, WIDTH int NOT NULL DEFAULT 100,
  PRIMARY KEY (BIZ_TYPE, SEQ_NO)
) DEFAULT CHARSET=utf8mb4;

-- EDIT_TYPE: 'string' (text box) or 'dropdown' (list); OPERATOR: 'like' or '='.
DROP TABLE IF EXISTS SYS_SEARCH;
CREATE TABLE SYS_SEARCH (
  BIZ_TYPE varchar(50) NOT NULL, SEQ_NO int NOT NULL,
  TITLE varchar(50) NOT NULL, FIELD_NAME varchar(50) NOT NULL,
  EDIT_TYPE varchar(10) NOT NULL DEFAULT 'string', OPERATOR varchar(10) NOT NULL DEFAULT 'like',
  PRIMARY KEY (BIZ_TYPE, SEQ_NO)
) DEFAULT CHARSET=utf8mb4;

-- Report templates that frmReportSelect offers per SOURCE_NAME: the record is read from TABLE_NAME by KEY_FIELD,
-- and each {FIELD} of TEMPLATE is replaced by that field's value; the first line is the title.
DROP TABLE IF EXISTS SYS_REPORT;
CREATE TABLE SYS_REPORT (
  REPORT_ID int NOT NULL AUTO_INCREMENT PRIMARY KEY,
  SOURCE_NAME varchar(50) NOT NULL, REPORT_NAME varchar(100) NOT NULL,
  TABLE_NAME varchar(50) NOT NULL, KEY_FIELD varchar(50) NOT NULL, TEMPLATE text NOT NULL
) DEFAULT CHARSET=utf8mb4;
