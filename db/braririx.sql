-- Schema of database braririx: every [braririx].dbo.X object, and DBOPYun's default database, so the
-- unqualified objects used on DBOPYun (yunmember, CSOnline, GetCountCache, Page* pagers...) live here.
-- MariaDB dialect, loaded with the mysql client (DELIMITER).
-- Load order: ENC, SearchEngineDB, AppDB, Workljzx, braririx (this file last). Its procedures read
-- ENC.Information and AppDB.YunRegException, and the triggers on yuninfo write SearchEngineDB.YunSearchTab.
--
-- Procedures follow the stand-in's convention: T-SQL @X -> parameter X (exePro callers: P0..Pn),
-- OUTPUT -> INOUT, return status -> OUT RETURN_VALUE (last). Routines are created non-strict so
-- that '' reaching a number behaves as in T-SQL.
--
-- Tables the missing 003 DA classes (compile-gaps.md 1b) are to use (all with isdel 0/1):
--   DA_UserInfo      -> UserInfo (registered users: userno, mob = login, pwd, isEditPwd, account,
--                       stations/stationno/stationssettime, trackPower/trackTryTime/trackBuyTime,
--                       companyNo/company, memberlevel/MemberExp/MemberScore, Photo, SysMsg*...);
--                       UpdateYunMember -> yunmember; Login56135/Update56135Pwd -> yunmember rows with
--                       memberfrom = 1 (memberno, username, pwd, LinkMan as name, mob, tel, qq);
--                       EnterLog -> EnterLog; ReadMyInfo -> Collect / yuninfo counts;
--                       SaveUserInfo / YunLogin56135 -> procedure SaveUserInfo.
--   DA_TrackInfo     -> trackdetail (Info/Update), trackorder (Info_Order/Update_Order), tracktype
--                       (Info_TrackType/Update_TrackType); procedures SaveTrackOrder, SaveTrackInfo,
--                       SaveTrackType.
--   DA_TrackCustomer -> CompanyCustomer (its Update sets SMSState on a CompanyCustomer id). The table
--                       TrackCustomer holds the accounts a user follows (SaveTrackCustomer /
--                       Get_TrackCustomerDt).
--   DA_SMSLog -> SMSLog;  DA_StationInfo -> StationInfo;  DA_UserBaseInfo -> UserBaseInfo;
--   DA_UrlLink -> UrlLink;  DA_YunInfoModel -> YunInfoModel;  DA_YunOrder -> yunOrder;
--   DA_YunCarList -> YunStoreCart;  DA_YunStorePro -> YunStorePro;  DA_YunStoreLog -> YunStoreLog;
--   db_ysImg (DA_YunStoreImg) -> YunStoreImg.
-- MobCheckCode is where the SMS-code service records the codes it sends (mob, code, kind
-- 0 register / 1 find password, state 1 sent / 0 send failed); Get_CheckCode and Get_FindPwd read it.
-- Reference data seeded: codeadm counters, keywords, stations, URL links, default track types,
-- tracking SMS templates, store products and their screenshots, post templates.
SET SESSION sql_mode = 'NO_ENGINE_SUBSTITUTION';

-- ---------------------------------------------------------------- posts
CREATE TABLE yuninfo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  infono VARCHAR(50) NOT NULL DEFAULT '',
  type INT NOT NULL DEFAULT 0,
  typename VARCHAR(50) NOT NULL DEFAULT '',
  contenthead VARCHAR(200) NOT NULL DEFAULT '',
  contents TEXT NOT NULL DEFAULT '',
  name VARCHAR(50) NOT NULL DEFAULT '',
  mob VARCHAR(50) NOT NULL DEFAULT '',
  MobArea VARCHAR(50) NOT NULL DEFAULT '',
  tel VARCHAR(50) NOT NULL DEFAULT '',
  qq VARCHAR(50) NOT NULL DEFAULT '',
  area VARCHAR(100) NOT NULL DEFAULT '',          -- station the post was made in
  station VARCHAR(100) NOT NULL DEFAULT '',       -- = area (filtered by the client)
  viewarea VARCHAR(500) NOT NULL DEFAULT '',      -- stations it is shown in (comma list)
  keywords VARCHAR(200) NOT NULL DEFAULT '',
  ishide INT NOT NULL DEFAULT 0,
  isdot INT NOT NULL DEFAULT 0,
  jsdot INT NOT NULL DEFAULT 0,
  collectnum INT NOT NULL DEFAULT 0,
  replynum INT NOT NULL DEFAULT 0,
  istop INT NOT NULL DEFAULT 0,
  isstate INT NOT NULL DEFAULT 0,                 -- 0/1 live, 2 expired
  pid INT NOT NULL DEFAULT 0,                     -- id of the first post of a re-post chain
  renum INT NOT NULL DEFAULT 0,
  UserNo VARCHAR(50) NOT NULL DEFAULT '',
  IpAddress VARCHAR(50) NOT NULL DEFAULT '',
  IpArea VARCHAR(50) NOT NULL DEFAULT '',
  inptfrom VARCHAR(10) NOT NULL DEFAULT '',
  inptMan VARCHAR(50) NOT NULL DEFAULT '',
  spreadMan VARCHAR(50) NOT NULL DEFAULT '',
  mac VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  delman VARCHAR(50) NOT NULL DEFAULT '',
  deltime DATETIME NULL,
  KEY (infono), KEY (UserNo), KEY (inpttime), KEY (pid)
);
CREATE TABLE InfoStationRel (
  id INT AUTO_INCREMENT PRIMARY KEY,
  infono VARCHAR(50) NOT NULL DEFAULT '',
  yuninfoid INT NOT NULL DEFAULT 0,
  station VARCHAR(100) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (infono), KEY (station)
);
-- Live posts, one row per station they are shown in.
CREATE VIEW YunInfoView AS
  SELECT y.id, y.infono, y.type, y.typename, y.contenthead, y.contents, y.name, y.mob, y.tel, y.qq, y.area,
         r.station, y.keywords, y.ishide, y.isdot, y.jsdot, y.collectnum, y.replynum, y.istop, y.isstate,
         y.isdel, y.UserNo, y.inpttime
  FROM yuninfo y JOIN InfoStationRel r ON r.infono = y.infono AND r.isdel = 0
  WHERE y.isdel = 0 AND y.isstate IN (0, 1);
-- Answers to 云知道 questions (pid = yuninfo.id).
CREATE TABLE KnowAnswer (
  id INT AUTO_INCREMENT PRIMARY KEY,
  pid INT NOT NULL DEFAULT 0,
  ContentHead VARCHAR(200) NOT NULL DEFAULT '',
  Contents TEXT NOT NULL DEFAULT '',
  ReplyMan VARCHAR(50) NOT NULL DEFAULT '',
  InptMan VARCHAR(50) NOT NULL DEFAULT '',
  InptFrom VARCHAR(10) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (pid)
);
-- Favourites.
CREATE TABLE Collect (
  id INT AUTO_INCREMENT PRIMARY KEY,
  userno VARCHAR(50) NOT NULL DEFAULT '',
  yuninfono VARCHAR(50) NOT NULL DEFAULT '',
  yuninfoid INT NOT NULL DEFAULT 0,
  username VARCHAR(50) NOT NULL DEFAULT '',
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (userno), KEY (yuninfono)
);
CREATE VIEW CollectView AS
  SELECT c.id, c.userno, c.yuninfono, c.username, c.inpttime, c.isdel, y.id AS yuninfoid, y.type, y.typename,
         y.contenthead, y.inpttime AS infotime
  FROM Collect c JOIN yuninfo y ON y.infono = c.yuninfono
  WHERE c.isdel = 0;
-- Followed users.
CREATE TABLE AttentUser (
  id INT AUTO_INCREMENT PRIMARY KEY,
  userno VARCHAR(50) NOT NULL DEFAULT '',
  username VARCHAR(50) NOT NULL DEFAULT '',
  nick VARCHAR(50) NOT NULL DEFAULT '',
  attentuserno VARCHAR(50) NOT NULL DEFAULT '',
  iscs INT NOT NULL DEFAULT 0,
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (userno)
);
-- Promoted (top) slots bought with points: 4 per type and station, 7 days each. Each slot's text
-- is also a post (yuninfoid), so the slot opens in the post viewer; procedures return it as ID.
CREATE TABLE YunAdvInfo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  yuninfoid INT NOT NULL DEFAULT 0,
  type INT NOT NULL DEFAULT 0,
  typename VARCHAR(50) NOT NULL DEFAULT '',
  station VARCHAR(100) NOT NULL DEFAULT '',
  area VARCHAR(100) NOT NULL DEFAULT '',
  indextitle VARCHAR(50) NOT NULL DEFAULT '',
  contenthead VARCHAR(200) NOT NULL DEFAULT '',
  contents TEXT NOT NULL DEFAULT '',
  customer VARCHAR(50) NOT NULL DEFAULT '',
  mob VARCHAR(50) NOT NULL DEFAULT '',
  linktel VARCHAR(50) NOT NULL DEFAULT '',
  qq VARCHAR(50) NOT NULL DEFAULT '',
  userno VARCHAR(50) NOT NULL DEFAULT '',
  istop INT NOT NULL DEFAULT 1,
  inptMan VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  endtime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);
-- Keyword catalogue per post type.
CREATE TABLE KeyWords (
  id INT AUTO_INCREMENT PRIMARY KEY,
  type INT NOT NULL DEFAULT 0,
  keywords VARCHAR(50) NOT NULL DEFAULT '',
  orderbyno INT NOT NULL DEFAULT 0,
  isdel INT NOT NULL DEFAULT 0
);
-- Post templates ("∽" separates lines, 【..】 marks a field).
CREATE TABLE YunInfoModel (
  id INT AUTO_INCREMENT PRIMARY KEY,
  yunTypeNo VARCHAR(10) NOT NULL DEFAULT '',
  modelName VARCHAR(50) NOT NULL DEFAULT '',
  InfoContent TEXT NOT NULL DEFAULT '',
  orderByNo INT NOT NULL DEFAULT 0,
  isdel INT NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- users and members
CREATE TABLE UserInfo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  userno VARCHAR(50) NOT NULL DEFAULT '',
  mob VARCHAR(50) NOT NULL DEFAULT '',
  pwd VARCHAR(100) NOT NULL DEFAULT '',
  isEditPwd INT NOT NULL DEFAULT 1,
  name VARCHAR(50) NOT NULL DEFAULT '',
  sex VARCHAR(10) NOT NULL DEFAULT '',
  tel VARCHAR(50) NOT NULL DEFAULT '',
  email VARCHAR(100) NOT NULL DEFAULT '',
  qq VARCHAR(50) NOT NULL DEFAULT '',
  mainop VARCHAR(500) NOT NULL DEFAULT '',
  membertype INT NOT NULL DEFAULT 0,
  province VARCHAR(50) NOT NULL DEFAULT '',
  prefecture VARCHAR(50) NOT NULL DEFAULT '',
  county VARCHAR(50) NOT NULL DEFAULT '',
  company VARCHAR(100) NOT NULL DEFAULT '',
  companyNo VARCHAR(50) NOT NULL DEFAULT '',
  account DECIMAL(12, 2) NOT NULL DEFAULT 0,
  stations VARCHAR(500) NOT NULL DEFAULT '',
  stationno VARCHAR(50) NOT NULL DEFAULT '',
  stationssettime DATETIME NULL,
  trackPower INT NOT NULL DEFAULT 0,              -- 0 none, 1 bought, 2 trial
  trackTryTime DATETIME NOT NULL DEFAULT '1900-01-01',
  trackBuyTime DATETIME NOT NULL DEFAULT '1900-01-01',
  isYunTrackUse INT NOT NULL DEFAULT 0,
  memberlevel INT NOT NULL DEFAULT 1,
  MemberExp INT NOT NULL DEFAULT 0,
  MemberScore INT NOT NULL DEFAULT 0,
  Photo INT NOT NULL DEFAULT 0,
  SysMsgState INT NOT NULL DEFAULT 0,
  SysMsgContext VARCHAR(500) NOT NULL DEFAULT '',
  isour INT NOT NULL DEFAULT 0,
  memberno VARCHAR(50) NOT NULL DEFAULT '',       -- 56135 member number when the user came from there
  spreadman VARCHAR(50) NOT NULL DEFAULT '',
  ipaddress VARCHAR(50) NOT NULL DEFAULT '',
  mac VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (userno), KEY (mob)
);
-- Member directory: registered users (memberfrom 0) and 56135 members (memberfrom 1, with
-- memberno/username/pwd). MemberType 0 车主 / 1 货主.
CREATE TABLE yunmember (
  id INT AUTO_INCREMENT PRIMARY KEY,
  userno VARCHAR(50) NOT NULL DEFAULT '',
  memberno VARCHAR(50) NOT NULL DEFAULT '',
  username VARCHAR(50) NOT NULL DEFAULT '',
  pwd VARCHAR(100) NOT NULL DEFAULT '',
  memberfrom INT NOT NULL DEFAULT 0,
  MemberType INT NOT NULL DEFAULT 0,
  Company VARCHAR(100) NOT NULL DEFAULT '',
  LinkMan VARCHAR(50) NOT NULL DEFAULT '',
  mob VARCHAR(50) NOT NULL DEFAULT '',
  tel VARCHAR(50) NOT NULL DEFAULT '',
  qq VARCHAR(50) NOT NULL DEFAULT '',
  email VARCHAR(100) NOT NULL DEFAULT '',
  province VARCHAR(50) NOT NULL DEFAULT '',
  prefecture VARCHAR(50) NOT NULL DEFAULT '',
  county VARCHAR(50) NOT NULL DEFAULT '',
  mainop VARCHAR(500) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (userno), KEY (mob)
);
-- Points ledger (Save_MemberScoreRecord, ScoreExchangeTopAdv).
CREATE TABLE MemberScoreRecord (
  id INT AUTO_INCREMENT PRIMARY KEY,
  userno VARCHAR(50) NOT NULL DEFAULT '',
  username VARCHAR(50) NOT NULL DEFAULT '',
  optype VARCHAR(10) NOT NULL DEFAULT '',
  opname VARCHAR(50) NOT NULL DEFAULT '',
  opscore INT NOT NULL DEFAULT 0,
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (userno, inpttime)
);
-- Codes sent by the SMS-code service (see the header).
CREATE TABLE MobCheckCode (
  id INT AUTO_INCREMENT PRIMARY KEY,
  mob VARCHAR(20) NOT NULL DEFAULT '',
  code VARCHAR(20) NOT NULL DEFAULT '',
  kind INT NOT NULL DEFAULT 0,
  state INT NOT NULL DEFAULT 1,
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  KEY (mob)
);
CREATE TABLE EnterLog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  userno VARCHAR(50) NOT NULL DEFAULT '',
  mob VARCHAR(50) NOT NULL DEFAULT '',
  spreadman VARCHAR(50) NOT NULL DEFAULT '',
  ip VARCHAR(50) NOT NULL DEFAULT '',
  curversion VARCHAR(20) NOT NULL DEFAULT '',
  version VARCHAR(20) NOT NULL DEFAULT '',
  mac VARCHAR(50) NOT NULL DEFAULT '',
  machinename VARCHAR(210) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);
-- Online presence.
CREATE TABLE CSOnline (
  id INT AUTO_INCREMENT PRIMARY KEY,
  mob VARCHAR(50) NOT NULL DEFAULT '',
  mac VARCHAR(50) NOT NULL DEFAULT '',
  ip VARCHAR(50) NOT NULL DEFAULT '',
  name VARCHAR(50) NOT NULL DEFAULT '',
  machineName VARCHAR(210) NOT NULL DEFAULT '',
  onlinetime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);
-- Stations (province short names); UserInfo.stations holds a comma list of their ids.
CREATE TABLE StationInfo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  station VARCHAR(50) NOT NULL DEFAULT '',
  orderbyno INT NOT NULL DEFAULT 0,
  isdel INT NOT NULL DEFAULT 0
);
-- Per-user settings (typeno '1' 基础设置, typeno2 = setting name).
CREATE TABLE UserBaseInfo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  UserNo VARCHAR(50) NOT NULL DEFAULT '',
  typeno VARCHAR(10) NOT NULL DEFAULT '',
  typename VARCHAR(50) NOT NULL DEFAULT '',
  typeno2 VARCHAR(50) NOT NULL DEFAULT '',
  typename2 VARCHAR(100) NOT NULL DEFAULT '',
  contents TEXT NOT NULL DEFAULT '',
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (UserNo)
);
CREATE TABLE UrlLink (
  id INT AUTO_INCREMENT PRIMARY KEY,
  name VARCHAR(50) NOT NULL DEFAULT '',
  url VARCHAR(300) NOT NULL DEFAULT '',
  isdel INT NOT NULL DEFAULT 0
);
CREATE TABLE Feedback (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Suggest TEXT NOT NULL DEFAULT '',
  InptMan VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);
CREATE TABLE MacRecord (
  id INT AUTO_INCREMENT PRIMARY KEY,
  mac VARCHAR(50) NOT NULL DEFAULT '',
  ip VARCHAR(50) NOT NULL DEFAULT '',
  mob VARCHAR(50) NOT NULL DEFAULT '',
  machineName VARCHAR(210) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- ---------------------------------------------------------------- logs
CREATE TABLE ExceptionLog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  extype VARCHAR(10) NOT NULL DEFAULT '',
  exmessage TEXT NOT NULL DEFAULT '',
  remark VARCHAR(200) NOT NULL DEFAULT '',
  username VARCHAR(50) NOT NULL DEFAULT '',
  mob VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);
CREATE TABLE ExpressSearchLog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  expresscom VARCHAR(50) NOT NULL DEFAULT '',
  transno VARCHAR(50) NOT NULL DEFAULT '',
  searchresult TEXT NOT NULL DEFAULT '',
  username VARCHAR(50) NOT NULL DEFAULT '',
  mac VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);
CREATE TABLE YunSearchLog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  searchtype VARCHAR(10) NOT NULL DEFAULT '',
  keyword1 VARCHAR(100) NOT NULL DEFAULT '',
  keyword2 VARCHAR(100) NOT NULL DEFAULT '',
  keyword3 VARCHAR(100) NOT NULL DEFAULT '',
  userno VARCHAR(50) NOT NULL DEFAULT '',
  username VARCHAR(50) NOT NULL DEFAULT '',
  mac VARCHAR(50) NOT NULL DEFAULT '',
  ipaddress VARCHAR(50) NOT NULL DEFAULT '',
  searchfrom VARCHAR(10) NOT NULL DEFAULT '',
  record INT NOT NULL DEFAULT 0,
  searchtime VARCHAR(20) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);
CREATE TABLE TrackSearchLog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  searchtype VARCHAR(10) NOT NULL DEFAULT '',
  keyword VARCHAR(100) NOT NULL DEFAULT '',
  username VARCHAR(50) NOT NULL DEFAULT '',
  mac VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);
CREATE TABLE NoticeSupplierLog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  sendtype INT NOT NULL DEFAULT 0,                -- 0 SMS, 1 mail
  sendobj VARCHAR(100) NOT NULL DEFAULT '',
  sendstate INT NOT NULL DEFAULT 0,               -- 1 sent, 2 no balance / failed
  sendman VARCHAR(50) NOT NULL DEFAULT '',
  userno VARCHAR(50) NOT NULL DEFAULT '',
  IpAddress VARCHAR(50) NOT NULL DEFAULT '',
  mac VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);
-- Page-visit counters per page, type and day.
CREATE TABLE PageDot (
  id INT AUTO_INCREMENT PRIMARY KEY,
  pagename VARCHAR(100) NOT NULL DEFAULT '',
  dottype VARCHAR(10) NOT NULL DEFAULT '',
  pagetype VARCHAR(10) NOT NULL DEFAULT '',
  dotdate DATE NOT NULL,
  num INT NOT NULL DEFAULT 0,
  UNIQUE KEY (pagename, dottype, pagetype, dotdate)
);
-- Number generator: read as select * by ordinal (2 = prefix, 3 = counter).
CREATE TABLE codeadm (
  id INT AUTO_INCREMENT PRIMARY KEY,
  CodeType VARCHAR(50) NOT NULL,
  CodePrefix VARCHAR(20) NOT NULL DEFAULT '',
  codeid INT NOT NULL DEFAULT 0,
  UNIQUE KEY (CodeType)
);

-- ---------------------------------------------------------------- product forum
CREATE TABLE BBS (
  id INT AUTO_INCREMENT PRIMARY KEY,
  IsOur INT NOT NULL DEFAULT 0,
  InptMan VARCHAR(50) NOT NULL DEFAULT '',
  KindNo VARCHAR(50) NOT NULL DEFAULT '',         -- product no
  KindName VARCHAR(100) NOT NULL DEFAULT '',
  TypeNo VARCHAR(10) NOT NULL DEFAULT '',         -- topic tab 1..6 ('' on replies)
  TypeName VARCHAR(50) NOT NULL DEFAULT '',
  Title VARCHAR(200) NOT NULL DEFAULT '',
  Context TEXT NOT NULL DEFAULT '',
  OpTime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  OpMan VARCHAR(50) NOT NULL DEFAULT '',
  State INT NOT NULL DEFAULT 1,                   -- 1 shown (there is no moderation step)
  IsTopic INT NOT NULL DEFAULT 0,
  TopicId INT NOT NULL DEFAULT 0,
  UpdtTime DATETIME NULL,
  UpdtMan VARCHAR(50) NOT NULL DEFAULT '',
  isdel INT NOT NULL DEFAULT 0,
  delman VARCHAR(50) NOT NULL DEFAULT '',
  deltime DATETIME NULL,
  KEY (KindNo), KEY (TopicId)
);

-- ---------------------------------------------------------------- cloud tracking
CREATE TABLE companyinfo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  companyno VARCHAR(50) NOT NULL DEFAULT '',
  companyname VARCHAR(100) NOT NULL DEFAULT '',
  companyaddr VARCHAR(200) NOT NULL DEFAULT '',
  linktel VARCHAR(50) NOT NULL DEFAULT '',
  fax VARCHAR(50) NOT NULL DEFAULT '',
  email VARCHAR(100) NOT NULL DEFAULT '',
  weburl VARCHAR(100) NOT NULL DEFAULT '',
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (companyno)
);
CREATE VIEW Company_View AS
  SELECT id, companyno, companyname, companyaddr, linktel, fax, email, weburl, inptman, inpttime
  FROM companyinfo WHERE isdel = 0;
-- A supplier's customers; customerno = generated tracking account.
CREATE TABLE CompanyCustomer (
  id INT AUTO_INCREMENT PRIMARY KEY,
  companyno VARCHAR(50) NOT NULL DEFAULT '',
  companyname VARCHAR(100) NOT NULL DEFAULT '',
  userid VARCHAR(50) NOT NULL DEFAULT '',
  username VARCHAR(100) NOT NULL DEFAULT '',
  customerno VARCHAR(50) NOT NULL DEFAULT '',
  userpwd VARCHAR(50) NOT NULL DEFAULT '',
  linktel VARCHAR(50) NOT NULL DEFAULT '',
  remark VARCHAR(500) NOT NULL DEFAULT '',
  SMSState INT NOT NULL DEFAULT 0,                -- 0 not sent, 1 queued, 2 sent
  InptMan VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  delman VARCHAR(50) NOT NULL DEFAULT '',
  deltime DATETIME NULL,
  KEY (companyno), KEY (customerno)
);
-- Tracking accounts a user follows (SaveTrackCustomer / Get_TrackCustomerDt).
CREATE TABLE TrackCustomer (
  id INT AUTO_INCREMENT PRIMARY KEY,
  userno VARCHAR(50) NOT NULL DEFAULT '',
  mob VARCHAR(50) NOT NULL DEFAULT '',
  customerno VARCHAR(50) NOT NULL DEFAULT '',
  userpwd VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (userno)
);
CREATE TABLE tracktype (
  id INT AUTO_INCREMENT PRIMARY KEY,
  companyno VARCHAR(50) NOT NULL DEFAULT '',
  TypeName VARCHAR(50) NOT NULL DEFAULT '',
  displaycon VARCHAR(300) NOT NULL DEFAULT '',
  opman VARCHAR(50) NOT NULL DEFAULT '',
  optel VARCHAR(50) NOT NULL DEFAULT '',
  orderindex INT NOT NULL DEFAULT 0,
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  delman VARCHAR(50) NOT NULL DEFAULT '',
  deltime DATETIME NULL,
  KEY (companyno)
);
-- Track types a company starts with (SaveDefaultTrackType copies them).
CREATE TABLE TrackTypeDefault (
  id INT AUTO_INCREMENT PRIMARY KEY,
  TypeName VARCHAR(50) NOT NULL DEFAULT '',
  displaycon VARCHAR(300) NOT NULL DEFAULT '',
  orderindex INT NOT NULL DEFAULT 0
);
CREATE TABLE trackorder (
  id INT AUTO_INCREMENT PRIMARY KEY,
  transno VARCHAR(50) NOT NULL DEFAULT '',
  ordername VARCHAR(100) NOT NULL DEFAULT '',
  typename VARCHAR(50) NOT NULL DEFAULT '',       -- latest status
  optime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  username VARCHAR(100) NOT NULL DEFAULT '',
  usertel VARCHAR(50) NOT NULL DEFAULT '',
  userid VARCHAR(50) NOT NULL DEFAULT '',
  customerno VARCHAR(50) NOT NULL DEFAULT '',
  userpwd VARCHAR(50) NOT NULL DEFAULT '',
  needpwd INT NOT NULL DEFAULT 0,
  remark VARCHAR(500) NOT NULL DEFAULT '',
  companyno VARCHAR(50) NOT NULL DEFAULT '',
  companyname VARCHAR(100) NOT NULL DEFAULT '',
  SMSState INT NOT NULL DEFAULT 0,
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  delman VARCHAR(50) NOT NULL DEFAULT '',
  deltime DATETIME NULL,
  KEY (transno), KEY (companyno), KEY (usertel), KEY (customerno)
);
CREATE TABLE trackdetail (
  id INT AUTO_INCREMENT PRIMARY KEY,
  transno VARCHAR(50) NOT NULL DEFAULT '',
  optime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  typename VARCHAR(50) NOT NULL DEFAULT '',
  infocontent VARCHAR(500) NOT NULL DEFAULT '',
  istypehide INT NOT NULL DEFAULT 0,
  opman VARCHAR(50) NOT NULL DEFAULT '',
  optel VARCHAR(50) NOT NULL DEFAULT '',
  companyno VARCHAR(50) NOT NULL DEFAULT '',
  companyname VARCHAR(100) NOT NULL DEFAULT '',
  customerno VARCHAR(50) NOT NULL DEFAULT '',
  userid VARCHAR(50) NOT NULL DEFAULT '',
  username VARCHAR(100) NOT NULL DEFAULT '',
  usertel VARCHAR(50) NOT NULL DEFAULT '',
  userpwd VARCHAR(50) NOT NULL DEFAULT '',
  SMSState INT NOT NULL DEFAULT 0,
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  delman VARCHAR(50) NOT NULL DEFAULT '',
  deltime DATETIME NULL,
  KEY (transno), KEY (companyno)
);
-- SMS queue (Kind 1 customer account, 2 order, 3 track detail, 4 supplier invitation).
CREATE TABLE SMSLog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  InptMan VARCHAR(50) NOT NULL DEFAULT '',
  Kind INT NOT NULL DEFAULT 0,
  CompanyNo VARCHAR(50) NOT NULL DEFAULT '',
  CompanyName VARCHAR(100) NOT NULL DEFAULT '',
  CustomerNo VARCHAR(50) NOT NULL DEFAULT '',
  CustomerPwd VARCHAR(50) NOT NULL DEFAULT '',
  TransNo VARCHAR(50) NOT NULL DEFAULT '',
  FromId VARCHAR(20) NOT NULL DEFAULT '',
  Mob VARCHAR(50) NOT NULL DEFAULT '',
  Context TEXT NOT NULL DEFAULT '',
  MsgNum INT NOT NULL DEFAULT 0,
  SendState INT NOT NULL DEFAULT 0,
  SendTime DATETIME NULL,
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);
-- Invitation texts (sendtype 0 SMS, 1 mail); %手机% becomes the inviting user's mobile.
CREATE TABLE TrackSMSSpread (
  id INT AUTO_INCREMENT PRIMARY KEY,
  sendtype VARCHAR(10) NOT NULL DEFAULT '0',
  context TEXT NOT NULL DEFAULT '',
  isdel INT NOT NULL DEFAULT 0
);

-- ---------------------------------------------------------------- store
CREATE TABLE YunStorePro (
  id INT AUTO_INCREMENT PRIMARY KEY,
  proNo VARCHAR(20) NOT NULL DEFAULT '',
  proName VARCHAR(100) NOT NULL DEFAULT '',
  powerFiledName VARCHAR(50) NOT NULL DEFAULT '', -- column names in ENC.MemberInfo
  buyFiledName VARCHAR(50) NOT NULL DEFAULT '',
  tryFiledName VARCHAR(50) NOT NULL DEFAULT '',
  monthprice INT NOT NULL DEFAULT 50,
  yearprice INT NOT NULL DEFAULT 500,
  version VARCHAR(20) NOT NULL DEFAULT '',
  downurl VARCHAR(300) NOT NULL DEFAULT '',
  description TEXT NOT NULL DEFAULT '',
  appGroup VARCHAR(50) NOT NULL DEFAULT '',
  versionMemo VARCHAR(200) NOT NULL DEFAULT '',
  softSize VARCHAR(20) NOT NULL DEFAULT '',
  tryNum INT NOT NULL DEFAULT 0,
  setupNum INT NOT NULL DEFAULT 0,
  buyNum INT NOT NULL DEFAULT 0,
  dotNum INT NOT NULL DEFAULT 0,
  orderByNo INT NOT NULL DEFAULT 0,
  isdel INT NOT NULL DEFAULT 0,
  KEY (proNo)
);
CREATE TABLE YunStoreImg (
  id INT AUTO_INCREMENT PRIMARY KEY,
  proNo VARCHAR(20) NOT NULL DEFAULT '',
  imgsrc VARCHAR(300) NOT NULL DEFAULT '',
  imgsrc2 VARCHAR(300) NOT NULL DEFAULT '',
  isdel INT NOT NULL DEFAULT 0
);
-- typeNo 2 install, 3 trial, 4 visit.
CREATE TABLE YunStoreLog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  typeNo VARCHAR(10) NOT NULL DEFAULT '',
  ProNo VARCHAR(20) NOT NULL DEFAULT '',
  proName VARCHAR(100) NOT NULL DEFAULT '',
  Mob VARCHAR(50) NOT NULL DEFAULT '',
  Remark VARCHAR(500) NOT NULL DEFAULT '',
  inptMan VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);
CREATE TABLE YunStoreCart (
  id INT AUTO_INCREMENT PRIMARY KEY,
  productNo VARCHAR(20) NOT NULL DEFAULT '',
  productName VARCHAR(100) NOT NULL DEFAULT '',
  PayType INT NOT NULL DEFAULT 0,                 -- 0 monthly, 1 yearly
  Price INT NOT NULL DEFAULT 0,
  ProductTime INT NOT NULL DEFAULT 0,
  UserNo VARCHAR(50) NOT NULL DEFAULT '',
  UserName VARCHAR(50) NOT NULL DEFAULT '',
  LinkTel VARCHAR(50) NOT NULL DEFAULT '',
  remark VARCHAR(500) NOT NULL DEFAULT '',
  IpAddress VARCHAR(50) NOT NULL DEFAULT '',
  inptMan VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  delMan VARCHAR(50) NOT NULL DEFAULT '',
  delTime DATETIME NULL,
  KEY (UserNo)
);
CREATE TABLE yunOrder (
  id INT AUTO_INCREMENT PRIMARY KEY,
  orderno VARCHAR(50) NOT NULL DEFAULT '',
  subOrderNo VARCHAR(50) NOT NULL DEFAULT '',
  productno VARCHAR(20) NOT NULL DEFAULT '',
  productName VARCHAR(100) NOT NULL DEFAULT '',
  price INT NOT NULL DEFAULT 0,
  productTime INT NOT NULL DEFAULT 0,
  payType INT NOT NULL DEFAULT 0,                 -- 0 monthly, 1 yearly
  payway INT NOT NULL DEFAULT 0,                  -- 0 cash, 1 online, 2 transfer, 3 wire
  paystate INT NOT NULL DEFAULT 0,                -- 0 pending, 1 paid, 2 cancelled
  userno VARCHAR(50) NOT NULL DEFAULT '',
  username VARCHAR(50) NOT NULL DEFAULT '',
  linktel VARCHAR(50) NOT NULL DEFAULT '',
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  ipaddress VARCHAR(50) NOT NULL DEFAULT '',
  remark VARCHAR(500) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (orderno), KEY (userno)
);

DELIMITER //

-- ---------------------------------------------------------------- helpers
-- Rewrites the T-SQL forms found in the WHERE fragments and table names callers pass:
-- [linked].db.dbo. and [db].dbo. prefixes, convert(varchar(n),x,23), getdate(), [brackets].
CREATE FUNCTION tsql_fragment(txt TEXT) RETURNS TEXT DETERMINISTIC
BEGIN
  DECLARE s TEXT DEFAULT IFNULL(txt, '');
  SET s = REGEXP_REPLACE(s, '(?i)\\[?\\w+\\]?\\s*\\.\\s*\\[?(\\w+)\\]?\\s*\\.\\s*\\[?dbo\\]?\\s*\\.', '\\1.');
  SET s = REGEXP_REPLACE(s, '(?i)\\[?(\\w+)\\]?\\s*\\.\\s*\\[?dbo\\]?\\s*\\.', '\\1.');
  SET s = REGEXP_REPLACE(s, '(?i)\\bconvert\\s*\\(\\s*n?varchar\\s*\\(\\s*\\d+\\s*\\)\\s*,\\s*(.+?)\\s*,\\s*23\\s*\\)', 'date_format(\\1,''%Y-%m-%d'')');
  SET s = REGEXP_REPLACE(s, '(?i)\\bgetdate\\s*\\(\\s*\\)', 'now()');
  RETURN REGEXP_REPLACE(s, '\\[([^\\[\\]]*)\\]', '`\\1`');
END//

CREATE FUNCTION yun_typename(t VARCHAR(20)) RETURNS VARCHAR(20) DETERMINISTIC
  RETURN ELT(IFNULL(t, '') + 0, '云货源', '云车源', '云交易', '云协作', '云人才', '云曝光', '云知道', '云配送')//

-- Member level from experience (thresholds as the client's level names show them).
CREATE FUNCTION yun_level(e INT) RETURNS INT DETERMINISTIC
  RETURN CASE WHEN e < 100 THEN 1 WHEN e < 1000 THEN 2 WHEN e < 2000 THEN 3 WHEN e < 5000 THEN 4
    WHEN e < 10000 THEN 5 WHEN e < 20000 THEN 6 WHEN e < 50000 THEN 7 WHEN e < 100000 THEN 8 ELSE 9 END//

-- Next number of a codeadm counter (prefix & counter), as PublicClass.GetCode builds it.
CREATE PROCEDURE next_code(IN ctype VARCHAR(50), OUT code VARCHAR(50))
BEGIN
  UPDATE codeadm c SET c.codeid = LAST_INSERT_ID(c.codeid + 1) WHERE c.CodeType = ctype;
  SET code = (SELECT CONCAT(c.CodePrefix, LAST_INSERT_ID()) FROM codeadm c WHERE c.CodeType = ctype);
END//

-- Adds an InfoStationRel row for each distinct station of a comma list.
CREATE PROCEDURE yun_stations(IN v_infono VARCHAR(50), IN v_id INT, IN v_list TEXT)
BEGIN
  DECLARE s VARCHAR(100);
  DECLARE rest TEXT DEFAULT CONCAT(REPLACE(IFNULL(v_list, ''), '，', ','), ',');
  WHILE rest <> '' DO
    SET s = TRIM(SUBSTRING_INDEX(rest, ',', 1));
    SET rest = SUBSTRING(rest, CHAR_LENGTH(SUBSTRING_INDEX(rest, ',', 1)) + 2);
    IF s <> '' AND NOT EXISTS (SELECT 1 FROM InfoStationRel r WHERE r.infono = v_infono AND r.station = s AND r.isdel = 0) THEN
      INSERT INTO InfoStationRel (infono, yuninfoid, station) VALUES (v_infono, v_id, s);
    END IF;
  END WHILE;
END//

-- The newest usable code for a mobile: an SMS code of the last 20 minutes, else a fallback code
-- (AppDB.YunRegException) of the last day. c NULL = none; st 0 = the SMS could not be sent.
CREATE PROCEDURE yun_latest_code(IN v_mob VARCHAR(20), OUT c VARCHAR(20), OUT st INT)
BEGIN
  SET c = (SELECT m.code FROM MobCheckCode m WHERE m.mob = v_mob AND m.inpttime >= NOW() - INTERVAL 20 MINUTE ORDER BY m.id DESC LIMIT 1);
  SET st = (SELECT m.state FROM MobCheckCode m WHERE m.mob = v_mob AND m.inpttime >= NOW() - INTERVAL 20 MINUTE ORDER BY m.id DESC LIMIT 1);
  IF c IS NULL THEN
    SET c = (SELECT e.code FROM AppDB.YunRegException e WHERE e.mob = v_mob AND e.isdel = 0 AND e.inpttime >= NOW() - INTERVAL 1 DAY ORDER BY e.id DESC LIMIT 1);
    SET st = 1;
  END IF;
END//

-- Keeps SearchEngineDB.YunSearchTab (the search index) in step with the posts.
CREATE TRIGGER yuninfo_ai AFTER INSERT ON yuninfo FOR EACH ROW
  REPLACE INTO SearchEngineDB.YunSearchTab (searchid, infono, type, typename, station, keywords, contenthead, contents, name, mob, inpttime, isstate, isdel)
  VALUES (NEW.id, NEW.infono, NEW.type, NEW.typename, CONCAT_WS(',', NEW.area, NULLIF(NEW.viewarea, '')), NEW.keywords,
          NEW.contenthead, NEW.contents, NEW.name, NEW.mob, NEW.inpttime, NEW.isstate, NEW.isdel)//
CREATE TRIGGER yuninfo_au AFTER UPDATE ON yuninfo FOR EACH ROW
  UPDATE SearchEngineDB.YunSearchTab s SET s.type = NEW.type, s.typename = NEW.typename,
         s.station = CONCAT_WS(',', NEW.area, NULLIF(NEW.viewarea, '')), s.keywords = NEW.keywords,
         s.contenthead = NEW.contenthead, s.contents = NEW.contents, s.isstate = NEW.isstate, s.isdel = NEW.isdel
  WHERE s.searchid = NEW.id//

-- Main-grid rows (searchid, id, 信息内容, 类别, drawStrInfo, 关注度, 回复, 发布时间, isdel, isstate,
-- tablename, istop, replynum, ...) of live posts of type p_type (0 = all) shown in station p_station
-- ('' = all; with p_top, posts of types other than 1 and 2 are shown everywhere), newest first,
-- page p_page of p_size rows (p_size empty -> p_default).
CREATE PROCEDURE yun_page(IN p_type INT, IN p_station VARCHAR(100), IN p_top INT, IN p_page VARCHAR(20), IN p_size VARCHAR(20), IN p_default INT)
BEGIN
  DECLARE n INT DEFAULT GREATEST(IFNULL(NULLIF(p_size, '') + 0, p_default), 1);
  DECLARE o INT DEFAULT (GREATEST(IFNULL(NULLIF(p_page, '') + 0, 1), 1) - 1) * n;
  SET p_station = TRIM(IFNULL(p_station, ''));
  IF p_station = '全部' THEN SET p_station = ''; END IF;
  SELECT y.id AS searchid, y.id, y.contents AS `信息内容`, y.typename AS `类别`, y.contents AS drawStrInfo,
         y.isdot + y.jsdot AS `关注度`, IF(y.replynum > 0, CONCAT(y.replynum, ' 回复'), '暂无回复') AS `回复`,
         y.inpttime AS `发布时间`, y.isdel, y.isstate, 'yuninfo' AS tablename, y.istop, y.replynum,
         y.type, y.infono, y.contenthead, y.area AS station, y.name, y.UserNo AS userno
  FROM yuninfo y
  WHERE y.isdel = 0 AND y.isstate IN (0, 1) AND (p_type = 0 OR y.type = p_type)
    AND (p_station = '' OR (p_top = 1 AND y.type NOT IN (1, 2))
         OR EXISTS (SELECT 1 FROM InfoStationRel r WHERE r.infono = y.infono AND r.isdel = 0 AND r.station = p_station))
  ORDER BY y.id DESC LIMIT o, n;
END//

-- Member-grid rows (YunMemberView) of members of type p_mtype.
CREATE PROCEDURE yun_member_page(IN p_mtype INT, IN p_page VARCHAR(20), IN p_size VARCHAR(20))
BEGIN
  DECLARE n INT DEFAULT GREATEST(IFNULL(NULLIF(p_size, '') + 0, 200), 1);
  DECLARE o INT DEFAULT (GREATEST(IFNULL(NULLIF(p_page, '') + 0, 1), 1) - 1) * n;
  SELECT m.id, IF(m.Company <> '', m.Company, IF(m.LinkMan <> '', m.LinkMan, m.mob)) AS drawName, '' AS `会员来源`,
         CONCAT(m.province, m.prefecture, m.county) AS `所在地区`, m.mainop,
         (SELECT COUNT(*) FROM yuninfo y WHERE y.isdel = 0 AND m.userno <> '' AND y.UserNo = m.userno) AS addyunnum,
         '' AS drawClick, m.userno, m.province, m.prefecture, m.county, m.memberfrom, m.Company AS company,
         m.MemberType AS membertype, m.mob, m.LinkMan AS name, m.tel, m.qq
  FROM yunmember m WHERE m.isdel = 0 AND m.MemberType = p_mtype
  ORDER BY m.id DESC LIMIT o, n;
END//

-- ---------------------------------------------------------------- counts and pagers (DBOPYun, unqualified)
-- Count of rows of tablename where selstr (T-SQL text, rewritten by tsql_fragment). typeno only
-- names the figure (1/4 posts, 2/5 news, 3 forum topics, 6 members); counts are exact, not cached.
CREATE PROCEDURE GetCountCache(IN typeno INT, IN tablename VARCHAR(300), IN selstr TEXT, INOUT itemCount INT)
BEGIN
  SET @gcc = 0;
  SET @gcq = CONCAT('SELECT COUNT(*) INTO @gcc FROM ', tsql_fragment(tablename), ' WHERE ',
                    IF(TRIM(IFNULL(selstr, '')) = '', '1=1', tsql_fragment(selstr)));
  PREPARE st FROM @gcq;
  EXECUTE st;
  DEALLOCATE PREPARE st;
  SET itemCount = IFNULL(@gcc, 0);
END//

-- Pagers: P-values as frmMain passes them (station keyword, caller's total count, page index);
-- an optional last value sets the page size.
CREATE PROCEDURE PageYunInfoTop(IN P0 VARCHAR(100), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_page(0, P0, 1, P1, P2, 300)//
CREATE PROCEDURE PageYunInfoALL1_new(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_page(1, '', 0, P1, P2, 200)//
CREATE PROCEDURE PageYunInfo1_new(IN P0 VARCHAR(100), IN P1 VARCHAR(20), IN P2 VARCHAR(20), IN P3 VARCHAR(20)) CALL yun_page(1, P0, 0, P2, P3, 200)//
CREATE PROCEDURE PageYunInfoALL2_new(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_page(2, '', 0, P1, P2, 200)//
CREATE PROCEDURE PageYunInfo2_new(IN P0 VARCHAR(100), IN P1 VARCHAR(20), IN P2 VARCHAR(20), IN P3 VARCHAR(20)) CALL yun_page(2, P0, 0, P2, P3, 200)//
CREATE PROCEDURE PageYunInfo3_new(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_page(3, '', 0, P1, P2, 200)//
CREATE PROCEDURE PageYunInfo3_Sta(IN P0 VARCHAR(100), IN P1 VARCHAR(20), IN P2 VARCHAR(20), IN P3 VARCHAR(20)) CALL yun_page(3, P0, 0, P2, P3, 200)//
CREATE PROCEDURE PageYunInfo4_new(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_page(4, '', 0, P1, P2, 200)//
CREATE PROCEDURE PageYunInfo4_Sta(IN P0 VARCHAR(100), IN P1 VARCHAR(20), IN P2 VARCHAR(20), IN P3 VARCHAR(20)) CALL yun_page(4, P0, 0, P2, P3, 200)//
CREATE PROCEDURE PageYunInfo5_new(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_page(5, '', 0, P1, P2, 200)//
CREATE PROCEDURE PageYunInfo5_Sta(IN P0 VARCHAR(100), IN P1 VARCHAR(20), IN P2 VARCHAR(20), IN P3 VARCHAR(20)) CALL yun_page(5, P0, 0, P2, P3, 200)//
CREATE PROCEDURE PageYunInfo6_new(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_page(6, '', 0, P1, P2, 200)//
CREATE PROCEDURE PageYunInfo7_new(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_page(7, '', 0, P1, P2, 200)//
CREATE PROCEDURE PageYunInfo8_new(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_page(8, '', 0, P1, P2, 200)//
CREATE PROCEDURE PageYunExMember(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_member_page(1, P1, P2)//
CREATE PROCEDURE PageYunBusiMember(IN P0 VARCHAR(20), IN P1 VARCHAR(20), IN P2 VARCHAR(20)) CALL yun_member_page(0, P1, P2)//

-- Posts of type P0 (empty/-1 = all) in station P1 (empty/全部 = all); P2 = '1' promoted first.
CREATE PROCEDURE SearchYunInfo(IN P0 VARCHAR(20), IN P1 VARCHAR(100), IN P2 VARCHAR(10))
  SELECT y.id, y.infono, y.type, y.typename, y.contenthead, y.contents, y.name, y.mob, y.tel, y.qq, y.area, y.istop, y.inpttime
  FROM yuninfo y
  WHERE y.isdel = 0 AND y.isstate IN (0, 1) AND (IFNULL(P0, '') IN ('', '-1', '0') OR y.type = P0)
    AND (IFNULL(P1, '') IN ('', '全部') OR EXISTS (SELECT 1 FROM InfoStationRel r WHERE r.infono = y.infono AND r.isdel = 0 AND r.station = P1))
  ORDER BY IF(IFNULL(P2, '') = '1', y.istop, 0) DESC, y.id DESC LIMIT 300//

-- ---------------------------------------------------------------- posts
-- One post by id (counts the view): the columns frmAnswer / frmViewMyInfo read, none NULL.
CREATE PROCEDURE Get_YunInfoDt(IN P0 VARCHAR(20))
BEGIN
  UPDATE yuninfo y SET y.isdot = y.isdot + 1 WHERE y.id = P0 AND y.isdel = 0;
  SELECT y.id, y.infono, y.isdot, y.jsdot, y.collectnum, y.replynum, y.contents, y.contenthead, y.name, y.inpttime,
         y.type, y.typename, y.viewarea AS Station, y.UserNo AS userno, y.mob, y.tel, y.qq, y.area, y.ishide,
         y.MobArea, y.pid, y.keywords, y.isstate
  FROM yuninfo y WHERE y.id = P0 AND y.isdel = 0;
END//

CREATE PROCEDURE Get_YunInfoID(IN P0 VARCHAR(50))
  SELECT y.id, y.infono, y.isdot, y.jsdot, y.collectnum, y.replynum, y.contents, y.contenthead, y.name, y.inpttime,
         y.type, y.typename, y.viewarea AS Station, y.UserNo AS userno, y.mob, y.tel, y.qq, y.area, y.ishide,
         y.MobArea, y.pid, y.keywords, y.isstate
  FROM yuninfo y WHERE y.infono = P0 AND y.isdel = 0//

CREATE PROCEDURE Get_InfoStationRelDt(IN P0 VARCHAR(50))
  SELECT r.station FROM InfoStationRel r WHERE r.infono = P0 AND r.isdel = 0 ORDER BY r.id//

-- Answers to a 云知道 question.
CREATE PROCEDURE Get_YunRecoverInfo(IN P0 VARCHAR(20))
  SELECT k.id, k.ReplyMan AS replyman, k.inpttime, k.Contents AS contents
  FROM KnowAnswer k WHERE k.pid = P0 AND k.isdel = 0 ORDER BY k.id//

-- Three sets of (id, contenthead): same type in the post's stations P1 (comma list) holding
-- keyword P2; the same user's P3 posts; the most viewed of the type.
CREATE PROCEDURE GetRelYunInfo(IN P0 VARCHAR(20), IN P1 VARCHAR(500), IN P2 VARCHAR(100), IN P3 VARCHAR(50))
BEGIN
  SET P1 = REPLACE(REPLACE(IFNULL(P1, ''), '，', ','), ' ', ''), P2 = IFNULL(P2, ''), P3 = IFNULL(P3, '');
  SELECT y.id, y.contenthead FROM yuninfo y
  WHERE y.isdel = 0 AND y.isstate IN (0, 1) AND y.type = P0
    AND (P1 = '' OR EXISTS (SELECT 1 FROM InfoStationRel r WHERE r.infono = y.infono AND r.isdel = 0 AND FIND_IN_SET(r.station, P1)))
    AND (P2 = '' OR y.contents LIKE CONCAT('%', P2, '%'))
  ORDER BY y.id DESC LIMIT 10;
  SELECT y.id, y.contenthead FROM yuninfo y
  WHERE y.isdel = 0 AND y.isstate IN (0, 1) AND P3 <> '' AND y.UserNo = P3 ORDER BY y.id DESC LIMIT 10;
  SELECT y.id, y.contenthead FROM yuninfo y
  WHERE y.isdel = 0 AND y.isstate IN (0, 1) AND y.type = P0 ORDER BY y.isdot + y.collectnum DESC, y.id DESC LIMIT 10;
END//

-- A user's card (T0) and posts (T1).
CREATE PROCEDURE GetUserYunInfo(IN P0 VARCHAR(50))
BEGIN
  SELECT u.MemberExp AS memberexp, u.Photo AS photo, u.memberlevel, u.MemberScore AS memberscore, u.name, u.mob, u.tel, u.qq, u.userno
  FROM UserInfo u WHERE u.userno = P0 AND u.isdel = 0 LIMIT 1;
  SELECT y.id, y.typename AS `类别`, y.contents AS `信息内容`, y.inpttime AS `发布时间`, y.id AS colID
  FROM yuninfo y WHERE y.UserNo = P0 AND y.isdel = 0 AND y.isstate IN (0, 1) ORDER BY y.id DESC LIMIT 200;
END//

-- A 56135 member's card (T0, yunmember id P0) and the posts made with its mobile P1 (T1).
CREATE PROCEDURE Get56135UserYunInfo(IN P0 VARCHAR(20), IN P1 VARCHAR(50))
BEGIN
  SELECT m.LinkMan AS name, m.mob, m.tel, m.qq, m.Company AS company
  FROM yunmember m WHERE m.isdel = 0 AND (m.id = P0 OR (IFNULL(P0, '') = '' AND m.mob = P1)) LIMIT 1;
  SELECT y.id, y.typename AS `类别`, y.contents AS `信息内容`, y.inpttime AS `发布时间`, y.id AS colID
  FROM yuninfo y WHERE IFNULL(P1, '') <> '' AND y.mob = P1 AND y.isdel = 0 AND y.isstate IN (0, 1) ORDER BY y.id DESC LIMIT 200;
END//

-- A user's posts (T0) and favourites (T1).
CREATE PROCEDURE GetMyYunInfo(IN P0 VARCHAR(50))
BEGIN
  SELECT y.id, y.typename AS `类别`, y.contenthead, y.contents AS `信息内容`, y.replynum, y.inpttime AS `发布时间`
  FROM yuninfo y WHERE y.UserNo = P0 AND y.isdel = 0 AND y.isstate IN (0, 1) ORDER BY y.id DESC;
  SELECT y.id, y.typename AS `类别`, y.contenthead, y.contents AS `信息内容`, c.inpttime AS `收藏时间`
  FROM Collect c JOIN yuninfo y ON y.infono = c.yuninfono AND y.isdel = 0
  WHERE c.userno = P0 AND c.isdel = 0 ORDER BY c.id DESC;
END//

CREATE PROCEDURE Get_TodayYunNum()
  SELECT y.type, y.typename, COUNT(*) AS num FROM yuninfo y
  WHERE y.isdel = 0 AND y.isstate IN (0, 1) AND y.inpttime >= CURDATE() GROUP BY y.type, y.typename ORDER BY y.type//

CREATE PROCEDURE Get_KeyWordsDt()
  SELECT k.type, k.keywords, k.orderbyno FROM KeyWords k WHERE k.isdel = 0 ORDER BY k.type, k.orderbyno//

-- Publish a post. RETURN_VALUE 1 saved (infono / typename set), 0 same content already posted
-- today by this user, -1 not saved (no content or unknown type). infono/typename never NULL.
CREATE PROCEDURE SaveYunInfo1(IN type VARCHAR(10), IN area VARCHAR(100), IN contenthead VARCHAR(200), IN contents TEXT,
  IN name VARCHAR(50), IN mob VARCHAR(50), IN mobarea VARCHAR(50), IN tel VARCHAR(50), IN qq VARCHAR(50),
  IN viewarea VARCHAR(500), IN IpAddress VARCHAR(50), IN IpArea VARCHAR(50), IN ishide VARCHAR(10),
  IN inptfrom VARCHAR(10), IN inptMan VARCHAR(50), IN spreadMan VARCHAR(50), IN mac VARCHAR(50),
  IN userNo VARCHAR(50), IN keywords VARCHAR(200), INOUT infono VARCHAR(50), INOUT typename VARCHAR(50),
  OUT RETURN_VALUE INT)
BEGIN
  DECLARE v_no VARCHAR(50);
  DECLARE v_id INT;
  SET infono = '', typename = IFNULL(yun_typename(type), ''), RETURN_VALUE = -1;
  IF TRIM(IFNULL(contents, '')) <> '' AND typename <> '' THEN
    IF EXISTS (SELECT 1 FROM yuninfo y WHERE y.isdel = 0 AND y.inpttime >= CURDATE() AND y.contents = contents
               AND y.UserNo = IFNULL(userNo, '') AND y.mob = IFNULL(mob, '')) THEN
      SET RETURN_VALUE = 0;
    ELSE
      CALL next_code('YunInfo', v_no);
      INSERT INTO yuninfo (infono, type, typename, contenthead, contents, name, mob, MobArea, tel, qq, area, station, viewarea,
                           keywords, ishide, IpAddress, IpArea, inptfrom, inptMan, spreadMan, mac, UserNo)
      VALUES (v_no, type, typename, IFNULL(contenthead, ''), contents, IFNULL(name, ''), IFNULL(mob, ''), IFNULL(mobarea, ''),
              IFNULL(tel, ''), IFNULL(qq, ''), IFNULL(area, ''), IFNULL(area, ''), IFNULL(viewarea, ''), IFNULL(keywords, ''),
              IFNULL(ishide, '') + 0, IFNULL(IpAddress, ''), IFNULL(IpArea, ''), IFNULL(inptfrom, ''), IFNULL(inptMan, ''),
              IFNULL(spreadMan, ''), IFNULL(mac, ''), IFNULL(userNo, ''));
      SET v_id = LAST_INSERT_ID();
      UPDATE yuninfo y SET y.pid = v_id WHERE y.id = v_id;
      CALL yun_stations(v_no, v_id, CONCAT_WS(',', area, viewarea));
      SET infono = v_no, RETURN_VALUE = 1;
    END IF;
  END IF;
END//

-- Re-publish a post of the chain pid. RETURN_VALUE 1 saved, 2 the chain already has a live post
-- from today, 0 not saved.
CREATE PROCEDURE SaveReYunInfo(IN type VARCHAR(10), IN area VARCHAR(100), IN contenthead VARCHAR(200), IN contents TEXT,
  IN name VARCHAR(50), IN mob VARCHAR(50), IN mobarea VARCHAR(50), IN tel VARCHAR(50), IN qq VARCHAR(50),
  IN viewarea VARCHAR(500), IN IpAddress VARCHAR(50), IN IpArea VARCHAR(50), IN ishide VARCHAR(10),
  IN inptfrom VARCHAR(10), IN inptMan VARCHAR(50), IN spreadMan VARCHAR(50), IN mac VARCHAR(50),
  IN userNo VARCHAR(50), IN pid VARCHAR(20), IN renum INT, OUT RETURN_VALUE INT)
BEGIN
  DECLARE v_no VARCHAR(50);
  DECLARE v_id INT;
  DECLARE v_pid INT DEFAULT IFNULL(NULLIF(pid, '') + 0, 0);
  DECLARE v_tn VARCHAR(20) DEFAULT IFNULL(yun_typename(type), '');
  SET RETURN_VALUE = 0;
  IF TRIM(IFNULL(contents, '')) = '' OR v_tn = '' THEN
    SET RETURN_VALUE = 0;
  ELSEIF v_pid > 0 AND EXISTS (SELECT 1 FROM yuninfo y WHERE y.pid = v_pid AND y.isdel = 0 AND y.inpttime >= CURDATE()) THEN
    SET RETURN_VALUE = 2;
  ELSE
    CALL next_code('YunInfo', v_no);
    INSERT INTO yuninfo (infono, type, typename, contenthead, contents, name, mob, MobArea, tel, qq, area, station, viewarea,
                         keywords, ishide, IpAddress, IpArea, inptfrom, inptMan, spreadMan, mac, UserNo, pid, renum)
    SELECT v_no, type, v_tn, IFNULL(contenthead, ''), contents, IFNULL(name, ''), IFNULL(mob, ''), IFNULL(mobarea, ''),
           IFNULL(tel, ''), IFNULL(qq, ''), IFNULL(area, ''), IFNULL(area, ''), IFNULL(viewarea, ''),
           IFNULL((SELECT y.keywords FROM yuninfo y WHERE y.id = v_pid), ''), IFNULL(ishide, '') + 0,
           IFNULL(IpAddress, ''), IFNULL(IpArea, ''), IFNULL(inptfrom, ''), IFNULL(inptMan, ''), IFNULL(spreadMan, ''),
           IFNULL(mac, ''), IFNULL(userNo, ''), v_pid,
           GREATEST(IFNULL(renum, 0), IFNULL((SELECT MAX(y.renum) FROM yuninfo y WHERE v_pid > 0 AND y.pid = v_pid), 0)) + 1;
    SET v_id = LAST_INSERT_ID();
    IF v_pid = 0 THEN UPDATE yuninfo y SET y.pid = v_id WHERE y.id = v_id; END IF;
    CALL yun_stations(v_no, v_id, CONCAT_WS(',', area, viewarea));
    SET RETURN_VALUE = 1;
  END IF;
END//

-- Favourite a post: isExist 1 already a favourite, 0 added (and the post's collectnum raised).
CREATE PROCEDURE Save_YunInfoCollect_new(IN id VARCHAR(20), IN userNo VARCHAR(50), IN username VARCHAR(50),
  IN inptman VARCHAR(50), IN infono VARCHAR(50), INOUT isExist INT)
BEGIN
  DECLARE v_no VARCHAR(50) DEFAULT IFNULL(NULLIF(infono, ''), (SELECT y.infono FROM yuninfo y WHERE y.id = id));
  DECLARE v_id INT DEFAULT (SELECT y.id FROM yuninfo y WHERE y.infono = v_no LIMIT 1);
  IF EXISTS (SELECT 1 FROM Collect c WHERE c.userno = userNo AND c.yuninfono = v_no AND c.isdel = 0) THEN
    SET isExist = 1;
  ELSE
    INSERT INTO Collect (userno, yuninfono, yuninfoid, username, inptman)
    VALUES (IFNULL(userNo, ''), IFNULL(v_no, ''), IFNULL(v_id, 0), IFNULL(username, ''), IFNULL(inptman, ''));
    UPDATE yuninfo y SET y.collectnum = y.collectnum + 1 WHERE y.infono = v_no;
    SET isExist = 0;
  END IF;
END//

CREATE PROCEDURE Get_CollectUserDt(IN P0 VARCHAR(50))
  SELECT c.userno, c.username, c.inptman, c.inpttime FROM Collect c WHERE c.yuninfono = P0 AND c.isdel = 0 ORDER BY c.id DESC//

-- Follow a user: isExist 1 already followed, 0 added.
CREATE PROCEDURE Save_AttentUser(IN userno VARCHAR(50), IN username VARCHAR(50), IN nick VARCHAR(50),
  IN attenuserno VARCHAR(50), IN iscs VARCHAR(10), INOUT isExist INT)
BEGIN
  IF EXISTS (SELECT 1 FROM AttentUser a WHERE a.userno = userno AND a.attentuserno = attenuserno AND a.isdel = 0) THEN
    SET isExist = 1;
  ELSE
    INSERT INTO AttentUser (userno, username, nick, attentuserno, iscs)
    VALUES (IFNULL(userno, ''), IFNULL(username, ''), IFNULL(nick, ''), IFNULL(attenuserno, ''), IFNULL(iscs, '') + 0);
    SET isExist = 0;
  END IF;
END//

CREATE PROCEDURE CancelAttentUser(IN P0 VARCHAR(50), IN P1 VARCHAR(50))
  UPDATE AttentUser a SET a.isdel = 1 WHERE a.userno = P0 AND a.attentuserno = P1 AND a.isdel = 0//

CREATE PROCEDURE Get_AttentUserDt(IN P0 VARCHAR(50))
  SELECT a.id, a.attentuserno, a.nick, a.username, a.iscs, a.inpttime FROM AttentUser a
  WHERE a.userno = P0 AND a.isdel = 0 ORDER BY a.id DESC//

-- Followed users with their card and post count.
CREATE PROCEDURE Get_AttentUser_all(IN P0 VARCHAR(50))
  SELECT a.attentuserno AS userno, a.nick, u.name, u.mob, u.tel, u.qq, u.memberlevel, u.Photo AS photo,
         (SELECT COUNT(*) FROM yuninfo y WHERE y.UserNo = a.attentuserno AND y.isdel = 0 AND y.isstate IN (0, 1)) AS yunnum
  FROM AttentUser a LEFT JOIN UserInfo u ON u.userno = a.attentuserno AND u.isdel = 0
  WHERE a.userno = P0 AND a.isdel = 0 ORDER BY a.id DESC//

-- ---------------------------------------------------------------- promoted slots
-- Live slots filtered by the caller's WHERE fragment P1 (" and type ... and station ...").
CREATE PROCEDURE Get_YunAdvInfo_Sta(IN P0 VARCHAR(20), IN P1 TEXT)
BEGIN
  SET @yaq = CONCAT('SELECT a.yuninfoid AS ID, a.contenthead AS `信息内容`, a.istop AS isTop, a.indextitle, a.type, a.station, a.id AS advid,',
                    ' a.contents, a.customer, a.mob, a.linktel, a.qq FROM YunAdvInfo a WHERE a.isdel = 0 AND a.endtime > NOW() ',
                    tsql_fragment(P1), ' ORDER BY a.id DESC');
  PREPARE st FROM @yaq;
  EXECUTE st;
  DEALLOCATE PREPARE st;
END//

-- Live slots of type P0 (empty/-1/0 = all) for station or keyword P1 (empty/全部 = all).
CREATE PROCEDURE Get_YunAdvInfo_Key(IN P0 VARCHAR(20), IN P1 VARCHAR(100))
  SELECT a.yuninfoid AS ID, a.contenthead AS `信息内容`, a.istop AS isTop, a.indextitle, a.type, a.station, a.id AS advid,
         a.contents, a.customer, a.mob, a.linktel, a.qq
  FROM YunAdvInfo a
  WHERE a.isdel = 0 AND a.endtime > NOW() AND (IFNULL(P0, '') IN ('', '-1', '0') OR a.type = P0)
    AND (IFNULL(P1, '') IN ('', '全部') OR a.station = P1 OR a.contenthead LIKE CONCAT('%', P1, '%'))
  ORDER BY a.id DESC//

CREATE PROCEDURE Get_YunAdvInfoDt_All()
  SELECT CAST(a.type AS CHAR) AS infotypeno, a.station, a.id, a.yuninfoid, a.contenthead, a.endtime
  FROM YunAdvInfo a WHERE a.isdel = 0 AND a.endtime > NOW() ORDER BY a.id//

-- Buy a promoted slot for 350 points. RETURN_VALUE 1 bought, 2 the 4 slots of this type and
-- station are taken, 3 not enough points, 0 failed (unknown user); rowcount = slots left.
-- The slot's text is saved as a post too (yuninfo, istop 1).
CREATE PROCEDURE ScoreExchangeTopAdv(IN infotype VARCHAR(10), IN infotypename VARCHAR(50), IN station VARCHAR(100),
  IN area VARCHAR(100), IN contenthead VARCHAR(200), IN contents TEXT, IN customer VARCHAR(50), IN mob VARCHAR(50),
  IN linktel VARCHAR(50), IN qq VARCHAR(50), IN userno VARCHAR(50), IN inptMan VARCHAR(50),
  INOUT rowcount INT, OUT RETURN_VALUE INT)
BEGIN
  DECLARE sc INT DEFAULT (SELECT u.MemberScore FROM UserInfo u WHERE u.userno = userno AND u.isdel = 0 LIMIT 1);
  DECLARE used INT DEFAULT (SELECT COUNT(*) FROM YunAdvInfo a WHERE a.isdel = 0 AND a.endtime > NOW()
                            AND a.type = infotype AND a.station = IFNULL(station, ''));
  DECLARE v_no VARCHAR(50);
  DECLARE v_id INT;
  SET rowcount = GREATEST(4 - used, 0), RETURN_VALUE = 0;
  IF sc IS NULL THEN
    SET RETURN_VALUE = 0;
  ELSEIF used >= 4 THEN
    SET RETURN_VALUE = 2;
  ELSEIF sc < 350 THEN
    SET RETURN_VALUE = 3;
  ELSE
    CALL next_code('YunInfo', v_no);
    INSERT INTO yuninfo (infono, type, typename, contenthead, contents, name, mob, tel, qq, area, station, viewarea, istop, UserNo, inptMan)
    VALUES (v_no, infotype, IFNULL(yun_typename(infotype), ''), IFNULL(contenthead, ''), IFNULL(contents, ''), IFNULL(customer, ''),
            IFNULL(mob, ''), IFNULL(linktel, ''), IFNULL(qq, ''), IFNULL(area, ''), IFNULL(area, ''), IFNULL(station, ''), 1, userno,
            IFNULL(inptMan, ''));
    SET v_id = LAST_INSERT_ID();
    UPDATE yuninfo y SET y.pid = v_id WHERE y.id = v_id;
    CALL yun_stations(v_no, v_id, CONCAT_WS(',', area, station));
    INSERT INTO YunAdvInfo (yuninfoid, type, typename, station, area, indextitle, contenthead, contents, customer, mob, linktel, qq,
                            userno, inptMan, endtime)
    VALUES (v_id, infotype, IFNULL(infotypename, ''), IFNULL(station, ''), IFNULL(area, ''), IFNULL(infotypename, ''),
            IFNULL(contenthead, ''), IFNULL(contents, ''), IFNULL(customer, ''), IFNULL(mob, ''), IFNULL(linktel, ''),
            IFNULL(qq, ''), userno, IFNULL(inptMan, ''), NOW() + INTERVAL 7 DAY);
    UPDATE UserInfo u SET u.MemberScore = u.MemberScore - 350 WHERE u.userno = userno AND u.isdel = 0;
    INSERT INTO MemberScoreRecord (userno, username, optype, opname, opscore) VALUES (userno, IFNULL(inptMan, ''), '9', '积分兑换置顶', -350);
    SET rowcount = GREATEST(3 - used, 0), RETURN_VALUE = 1;
  END IF;
END//

-- ---------------------------------------------------------------- points
-- Add opscore points and experience for an action. A user earns for one action type at most
-- 10 times a day; flag 1 = recorded, 0 = not (limit reached or unknown user). The outputs always
-- carry the user's current score, experience and level.
CREATE PROCEDURE Save_MemberScoreRecord(IN userno VARCHAR(50), IN username VARCHAR(50), IN optype VARCHAR(10),
  IN opname VARCHAR(50), IN opscore INT, INOUT memberscore INT, INOUT memberexp INT, INOUT curmemberlevel INT, INOUT flag INT)
BEGIN
  DECLARE s INT DEFAULT (SELECT u.MemberScore FROM UserInfo u WHERE u.userno = userno AND u.isdel = 0 LIMIT 1);
  DECLARE e INT DEFAULT (SELECT u.MemberExp FROM UserInfo u WHERE u.userno = userno AND u.isdel = 0 LIMIT 1);
  SET flag = 0;
  IF s IS NOT NULL AND (SELECT COUNT(*) FROM MemberScoreRecord r WHERE r.userno = userno AND r.optype = optype
                        AND r.inpttime >= CURDATE() AND r.isdel = 0) < 10 THEN
    SET s = s + IFNULL(opscore, 0), e = e + GREATEST(IFNULL(opscore, 0), 0);
    UPDATE UserInfo u SET u.MemberScore = s, u.MemberExp = e, u.memberlevel = yun_level(e) WHERE u.userno = userno AND u.isdel = 0;
    INSERT INTO MemberScoreRecord (userno, username, optype, opname, opscore)
    VALUES (userno, IFNULL(username, ''), IFNULL(optype, ''), IFNULL(opname, ''), IFNULL(opscore, 0));
    SET flag = 1;
  END IF;
  SET memberscore = IFNULL(s, 0), memberexp = IFNULL(e, 0), curmemberlevel = yun_level(IFNULL(e, 0));
END//

-- Today's earning actions of a user.
CREATE PROCEDURE Get_MebereTaskProgress(IN P0 VARCHAR(50))
  SELECT r.optype, r.opname, COUNT(*) AS num, SUM(r.opscore) AS score FROM MemberScoreRecord r
  WHERE r.userno = P0 AND r.isdel = 0 AND r.inpttime >= CURDATE() GROUP BY r.optype, r.opname ORDER BY r.optype//

-- ---------------------------------------------------------------- registration and users
-- Registration code check: 3 mobile already registered, 0 no code in the last 20 minutes,
-- 4 the code SMS could not be sent, 1 wrong code, 2 correct.
CREATE PROCEDURE Get_CheckCode(IN mob VARCHAR(20), IN code VARCHAR(20), OUT RETURN_VALUE INT)
BEGIN
  DECLARE c VARCHAR(20);
  DECLARE st INT;
  IF EXISTS (SELECT 1 FROM UserInfo u WHERE u.mob = mob AND u.isdel = 0) THEN
    SET RETURN_VALUE = 3;
  ELSE
    CALL yun_latest_code(mob, c, st);
    SET RETURN_VALUE = CASE WHEN c IS NULL THEN 0 WHEN st = 0 THEN 4 WHEN c <> TRIM(IFNULL(code, '')) THEN 1 ELSE 2 END;
  END IF;
END//

-- Password-recovery code check: 3 mobile not registered, 0 no code, 1 wrong code, 2 correct.
CREATE PROCEDURE Get_FindPwd(IN mob VARCHAR(20), IN code VARCHAR(20), OUT RETURN_VALUE INT)
BEGIN
  DECLARE c VARCHAR(20);
  DECLARE st INT;
  IF NOT EXISTS (SELECT 1 FROM UserInfo u WHERE u.mob = mob AND u.isdel = 0) THEN
    SET RETURN_VALUE = 3;
  ELSE
    CALL yun_latest_code(mob, c, st);
    SET RETURN_VALUE = CASE WHEN c IS NULL OR st = 0 THEN 0 WHEN c <> TRIM(IFNULL(code, '')) THEN 1 ELSE 2 END;
  END IF;
END//

-- Called when the SMS gateway failed: 3 = the mobile is free, so the client stores its fallback
-- code (AppDB.Save_YunRegException); 1 = already registered.
CREATE PROCEDURE Get_CheckRegister_new(IN mob VARCHAR(20), IN code VARCHAR(20), OUT RETURN_VALUE INT)
  SET RETURN_VALUE = IF(EXISTS (SELECT 1 FROM UserInfo u WHERE u.mob = mob AND u.isdel = 0), 1, 3)//

-- isExist 1 = the mobile is registered.
CREATE PROCEDURE Get_UserInfo(IN mob VARCHAR(20), INOUT isExist INT)
  SET isExist = IF(EXISTS (SELECT 1 FROM UserInfo u WHERE u.mob = mob AND u.isdel = 0), 1, 0)//

CREATE PROCEDURE Get_YunUserInfo(IN P0 VARCHAR(50))
  SELECT u.userno, u.mob, u.name, u.sex, u.tel, u.email, u.qq, u.mainop, u.membertype, u.province, u.prefecture,
         u.county, u.company, u.companyNo, u.memberlevel, u.MemberExp, u.MemberScore, u.Photo, u.inpttime
  FROM UserInfo u WHERE u.userno = P0 AND u.isdel = 0//

-- Registration (for DA_UserInfo.SaveUserInfo / YunLogin56135): RETURN_VALUE 1 created (userno
-- = the new number), 3 the mobile is already registered (userno = its number), 0 no mobile.
CREATE PROCEDURE SaveUserInfo(IN mob VARCHAR(50), IN pwd VARCHAR(100), IN membertype VARCHAR(10), IN ipaddress VARCHAR(50),
  IN spreadman VARCHAR(50), IN mac VARCHAR(50), INOUT userno VARCHAR(50), OUT RETURN_VALUE INT)
BEGIN
  DECLARE v_no VARCHAR(50) DEFAULT (SELECT u.userno FROM UserInfo u WHERE u.mob = mob AND u.isdel = 0 LIMIT 1);
  IF TRIM(IFNULL(mob, '')) = '' THEN
    SET userno = '', RETURN_VALUE = 0;
  ELSEIF v_no IS NOT NULL THEN
    SET userno = v_no, RETURN_VALUE = 3;
  ELSE
    CALL next_code('UserNo', v_no);
    INSERT INTO UserInfo (userno, mob, pwd, membertype, ipaddress, spreadman, mac)
    VALUES (v_no, mob, IFNULL(pwd, ''), IFNULL(membertype, '') + 0, IFNULL(ipaddress, ''), IFNULL(spreadman, ''), IFNULL(mac, ''));
    INSERT INTO yunmember (userno, mob, MemberType, memberfrom) VALUES (v_no, mob, IFNULL(membertype, '') + 0, 0);
    SET userno = v_no, RETURN_VALUE = 1;
  END IF;
END//

-- Trial days left: for a tracking trial (trackPower 2) the days to trackTryTime, else the
-- configured trial length (ENC.Information row 1).
CREATE PROCEDURE GetUseDay(IN mob VARCHAR(20), IN type VARCHAR(20), INOUT tryday INT)
BEGIN
  DECLARE p INT DEFAULT (SELECT u.trackPower FROM UserInfo u WHERE u.mob = mob AND u.isdel = 0 LIMIT 1);
  DECLARE t DATETIME DEFAULT (SELECT u.trackTryTime FROM UserInfo u WHERE u.mob = mob AND u.isdel = 0 LIMIT 1);
  IF p = 2 THEN
    SET tryday = GREATEST(DATEDIFF(t, NOW()), 0);
  ELSE
    SET tryday = IFNULL((SELECT i.infoTitle + 0 FROM ENC.Information i WHERE i.id = 1 AND i.isdel = 0), 0);
  END IF;
END//

-- ---------------------------------------------------------------- cloud tracking
-- Creates the user's company (or returns the one he has): companyno is never NULL.
CREATE PROCEDURE SaveCompanyInfo(IN companyname VARCHAR(100), IN mob VARCHAR(50), INOUT companyno VARCHAR(50))
BEGIN
  DECLARE v_no VARCHAR(50) DEFAULT (SELECT u.companyNo FROM UserInfo u WHERE u.mob = mob AND u.isdel = 0 LIMIT 1);
  IF IFNULL(v_no, '') = '' THEN
    CALL next_code('CompanyNo', v_no);
    UPDATE UserInfo u SET u.companyNo = v_no, u.company = IFNULL(companyname, '') WHERE u.mob = mob AND u.isdel = 0;
  END IF;
  IF NOT EXISTS (SELECT 1 FROM companyinfo c WHERE c.companyno = v_no AND c.isdel = 0) THEN
    INSERT INTO companyinfo (companyno, companyname, inptman) VALUES (v_no, IFNULL(companyname, ''), IFNULL(mob, ''));
  END IF;
  SET companyno = IFNULL(v_no, '');
END//

-- First use of tracking: the company gets the default track types; RETURN_VALUE 1 ok, 0 no company.
CREATE PROCEDURE SaveDefaultTrackType(IN mob VARCHAR(50), IN companyno VARCHAR(50), OUT RETURN_VALUE INT)
BEGIN
  SET RETURN_VALUE = 0;
  IF IFNULL(companyno, '') <> '' THEN
    IF NOT EXISTS (SELECT 1 FROM tracktype t WHERE t.companyno = companyno AND t.isdel = 0) THEN
      INSERT INTO tracktype (companyno, TypeName, displaycon, opman, optel, orderindex, inptman)
      SELECT companyno, d.TypeName, d.displaycon, IFNULL((SELECT u.name FROM UserInfo u WHERE u.mob = mob AND u.isdel = 0 LIMIT 1), ''),
             IFNULL(mob, ''), d.orderindex, IFNULL(mob, '')
      FROM TrackTypeDefault d ORDER BY d.orderindex;
    END IF;
    UPDATE UserInfo u SET u.isYunTrackUse = 1 WHERE u.mob = mob AND u.isdel = 0;
    SET RETURN_VALUE = 1;
  END IF;
END//

-- isExist 1 = the customer code userid exists in the company.
CREATE PROCEDURE Get_CompanyCustomer(IN companyno VARCHAR(50), IN userid VARCHAR(50), INOUT isExist INT)
  SET isExist = IF(EXISTS (SELECT 1 FROM CompanyCustomer c WHERE c.companyno = companyno AND c.userid = userid AND c.isdel = 0), 1, 0)//

-- New customer: userid '' or '1' (the form's "automatic" choice) gets a generated code; customerno
-- (the tracking account) is generated. RETURN_VALUE 1 saved, 2 code taken, 0 no company.
CREATE PROCEDURE SaveCustomer(IN companyno VARCHAR(50), IN companyname VARCHAR(100), IN remark VARCHAR(500),
  IN userid VARCHAR(50), IN userpwd VARCHAR(50), IN username VARCHAR(100), IN linktel VARCHAR(50), IN InptMan VARCHAR(50),
  OUT RETURN_VALUE INT)
BEGIN
  DECLARE v_uid VARCHAR(50) DEFAULT TRIM(IFNULL(userid, ''));
  DECLARE v_cno VARCHAR(50);
  DECLARE k INT DEFAULT (SELECT COUNT(*) FROM CompanyCustomer c WHERE c.companyno = companyno);
  SET RETURN_VALUE = 0;
  IF IFNULL(companyno, '') <> '' THEN
    IF v_uid IN ('', '1') THEN
      REPEAT
        SET k = k + 1, v_uid = CONCAT('KH', LPAD(k, 4, '0'));
      UNTIL NOT EXISTS (SELECT 1 FROM CompanyCustomer c WHERE c.companyno = companyno AND c.userid = v_uid AND c.isdel = 0) END REPEAT;
    END IF;
    IF EXISTS (SELECT 1 FROM CompanyCustomer c WHERE c.companyno = companyno AND c.userid = v_uid AND c.isdel = 0) THEN
      SET RETURN_VALUE = 2;
    ELSE
      CALL next_code('CustomerNo', v_cno);
      INSERT INTO CompanyCustomer (companyno, companyname, userid, username, customerno, userpwd, linktel, remark, InptMan)
      VALUES (companyno, IFNULL(companyname, ''), v_uid, IFNULL(username, ''), v_cno, IFNULL(userpwd, ''), IFNULL(linktel, ''),
              IFNULL(remark, ''), IFNULL(InptMan, ''));
      SET RETURN_VALUE = 1;
    END IF;
  END IF;
END//

-- A user adds a tracking account (customerno + password of a CompanyCustomer) to his list:
-- RETURN_VALUE 1 ok, 0 no such account or wrong password.
CREATE PROCEDURE SaveTrackCustomer(IN userno VARCHAR(50), IN mob VARCHAR(50), IN customerno VARCHAR(50), IN userpwd VARCHAR(50),
  OUT RETURN_VALUE INT)
BEGIN
  SET RETURN_VALUE = 0;
  IF EXISTS (SELECT 1 FROM CompanyCustomer c WHERE c.customerno = customerno AND c.userpwd = userpwd AND c.isdel = 0) THEN
    UPDATE TrackCustomer t SET t.isdel = 1 WHERE t.userno = userno AND t.customerno = customerno AND t.isdel = 0;
    INSERT INTO TrackCustomer (userno, mob, customerno, userpwd) VALUES (IFNULL(userno, ''), IFNULL(mob, ''), customerno, userpwd);
    SET RETURN_VALUE = 1;
  END IF;
END//

CREATE PROCEDURE Get_TrackCustomerDt(IN P0 VARCHAR(50))
  SELECT t.id, t.customerno, t.userpwd, c.companyno, c.companyname, c.username, t.inpttime
  FROM TrackCustomer t LEFT JOIN CompanyCustomer c ON c.customerno = t.customerno AND c.isdel = 0
  WHERE t.userno = P0 AND t.isdel = 0 ORDER BY t.id DESC//

-- New tracked order (for DA_TrackInfo.SaveTrackOrder): transno '' gets a TrackOrder number.
-- RETURN_VALUE 1 saved (transno = its number), 2 the number exists in the company, 0 no company.
CREATE PROCEDURE SaveTrackOrder(IN companyno VARCHAR(50), IN companyname VARCHAR(100), IN ordername VARCHAR(100),
  INOUT transno VARCHAR(50), IN customerno VARCHAR(50), IN userid VARCHAR(50), IN customerpwd VARCHAR(50),
  IN username VARCHAR(100), IN usertel VARCHAR(50), IN remark VARCHAR(500), IN inptman VARCHAR(50), IN needpwd INT,
  OUT RETURN_VALUE INT)
BEGIN
  DECLARE v_no VARCHAR(50) DEFAULT TRIM(IFNULL(transno, ''));
  SET RETURN_VALUE = 0;
  IF IFNULL(companyno, '') <> '' THEN
    IF v_no = '' THEN CALL next_code('TrackOrder', v_no); END IF;
    IF EXISTS (SELECT 1 FROM trackorder o WHERE o.companyno = companyno AND o.transno = v_no AND o.isdel = 0) THEN
      SET RETURN_VALUE = 2;
    ELSE
      INSERT INTO trackorder (transno, ordername, username, usertel, userid, customerno, userpwd, remark, companyno, companyname, inptman, needpwd)
      VALUES (v_no, IFNULL(ordername, ''), IFNULL(username, ''), IFNULL(usertel, ''), IFNULL(userid, ''), IFNULL(customerno, ''),
              IFNULL(customerpwd, ''), IFNULL(remark, ''), companyno, IFNULL(companyname, ''), IFNULL(inptman, ''), IFNULL(needpwd, 0));
      SET RETURN_VALUE = 1;
    END IF;
    SET transno = v_no;
  END IF;
END//

-- Order's latest status = its newest live event.
CREATE PROCEDURE track_refresh(IN v_company VARCHAR(50), IN v_transno VARCHAR(50))
  UPDATE trackorder o
    JOIN (SELECT d.typename, d.optime FROM trackdetail d WHERE d.companyno = v_company AND d.transno = v_transno AND d.isdel = 0
          ORDER BY d.optime DESC, d.id DESC LIMIT 1) l
  SET o.typename = l.typename, o.optime = l.optime
  WHERE o.companyno = v_company AND o.transno = v_transno AND o.isdel = 0//

-- New (id '') or edited (id) tracking event of an order (for DA_TrackInfo.SaveTrackInfo); the order
-- takes the newest event as its status. RETURN_VALUE 1 saved, 0 no such order.
CREATE PROCEDURE SaveTrackInfo(IN companyno VARCHAR(50), IN companyname VARCHAR(100), IN id VARCHAR(20), IN transno VARCHAR(50),
  IN typename VARCHAR(50), IN infocontent VARCHAR(500), IN opman VARCHAR(50), IN optime VARCHAR(30), IN optel VARCHAR(50),
  IN inptman VARCHAR(50), OUT RETURN_VALUE INT)
BEGIN
  DECLARE t DATETIME DEFAULT IFNULL(CAST(NULLIF(TRIM(optime), '') AS DATETIME), NOW());
  SET RETURN_VALUE = 0;
  IF EXISTS (SELECT 1 FROM trackorder o WHERE o.companyno = companyno AND o.transno = transno AND o.isdel = 0) THEN
    IF IFNULL(id, '') = '' THEN
      INSERT INTO trackdetail (transno, optime, typename, infocontent, opman, optel, companyno, companyname,
                               customerno, userid, username, usertel, userpwd, inptman)
      SELECT o.transno, t, IFNULL(typename, ''), IFNULL(infocontent, ''), IFNULL(opman, ''), IFNULL(optel, ''), o.companyno,
             o.companyname, o.customerno, o.userid, o.username, o.usertel, o.userpwd, IFNULL(inptman, '')
      FROM trackorder o WHERE o.companyno = companyno AND o.transno = transno AND o.isdel = 0 LIMIT 1;
    ELSE
      UPDATE trackdetail d SET d.typename = IFNULL(typename, ''), d.infocontent = IFNULL(infocontent, ''), d.opman = IFNULL(opman, ''),
             d.optel = IFNULL(optel, ''), d.optime = t
      WHERE d.id = id AND d.companyno = companyno;
    END IF;
    CALL track_refresh(companyno, transno);
    SET RETURN_VALUE = 1;
  END IF;
END//

-- New track type (for DA_TrackInfo.SaveTrackType): RETURN_VALUE 1 saved, 2 name exists, 0 no company/name.
CREATE PROCEDURE SaveTrackType(IN typename VARCHAR(50), IN displaycon VARCHAR(300), IN opman VARCHAR(50), IN optel VARCHAR(50),
  IN companyno VARCHAR(50), IN inptman VARCHAR(50), OUT RETURN_VALUE INT)
BEGIN
  SET RETURN_VALUE = 0;
  IF IFNULL(companyno, '') <> '' AND TRIM(IFNULL(typename, '')) <> '' THEN
    IF EXISTS (SELECT 1 FROM tracktype t WHERE t.companyno = companyno AND t.TypeName = TRIM(typename) AND t.isdel = 0) THEN
      SET RETURN_VALUE = 2;
    ELSE
      INSERT INTO tracktype (companyno, TypeName, displaycon, opman, optel, orderindex, inptman)
      VALUES (companyno, TRIM(typename), IFNULL(displaycon, ''), IFNULL(opman, ''), IFNULL(optel, ''),
              IFNULL((SELECT MAX(t.orderindex) FROM tracktype t WHERE t.companyno = companyno AND t.isdel = 0), 0) + 1, IFNULL(inptman, ''));
      SET RETURN_VALUE = 1;
    END IF;
  END IF;
END//

-- One imported Excel row: creates the order orderno if the company lacks it, adds the event, and
-- sets the order's status to its newest event.
CREATE PROCEDURE ImportTrackDetail(IN companyno VARCHAR(50), IN companyname VARCHAR(100), IN orderno VARCHAR(50),
  IN ordername VARCHAR(100), IN typename VARCHAR(50), IN infocontent VARCHAR(500), IN username VARCHAR(100),
  IN usertel VARCHAR(50), IN opman VARCHAR(50), IN optime VARCHAR(30), IN optel VARCHAR(50), IN inptman VARCHAR(50))
BEGIN
  DECLARE t DATETIME DEFAULT IFNULL(CAST(NULLIF(TRIM(optime), '') AS DATETIME), NOW());
  IF NOT EXISTS (SELECT 1 FROM trackorder o WHERE o.companyno = companyno AND o.transno = orderno AND o.isdel = 0) THEN
    INSERT INTO trackorder (transno, ordername, typename, optime, username, usertel, companyno, companyname, inptman)
    VALUES (orderno, IFNULL(ordername, ''), IFNULL(typename, ''), t, IFNULL(username, ''), IFNULL(usertel, ''),
            IFNULL(companyno, ''), IFNULL(companyname, ''), IFNULL(inptman, ''));
  END IF;
  INSERT INTO trackdetail (transno, optime, typename, infocontent, opman, optel, companyno, companyname,
                           customerno, userid, username, usertel, userpwd, inptman)
  SELECT o.transno, t, IFNULL(typename, ''), IFNULL(infocontent, ''), IFNULL(opman, ''), IFNULL(optel, ''), o.companyno,
         o.companyname, o.customerno, o.userid, o.username, o.usertel, o.userpwd, IFNULL(inptman, '')
  FROM trackorder o WHERE o.companyno = companyno AND o.transno = orderno AND o.isdel = 0 LIMIT 1;
  CALL track_refresh(companyno, orderno);
END//

CREATE PROCEDURE Get_TrackSMSSpread(IN P0 VARCHAR(10))
  SELECT s.context FROM TrackSMSSpread s WHERE s.sendtype = IFNULL(NULLIF(P0, ''), '0') AND s.isdel = 0 ORDER BY s.id DESC LIMIT 1//

-- ---------------------------------------------------------------- logs and counters
CREATE PROCEDURE PageDot(IN P0 VARCHAR(100), IN P1 VARCHAR(10))
  INSERT INTO PageDot (pagename, dottype, pagetype, dotdate, num) VALUES (IFNULL(P0, ''), IFNULL(P1, ''), '', CURDATE(), 1)
  ON DUPLICATE KEY UPDATE num = num + 1//

CREATE PROCEDURE PageDotNew(IN P0 VARCHAR(100), IN P1 VARCHAR(10), IN P2 VARCHAR(10))
  INSERT INTO PageDot (pagename, dottype, pagetype, dotdate, num) VALUES (IFNULL(P0, ''), IFNULL(P1, ''), IFNULL(P2, ''), CURDATE(), 1)
  ON DUPLICATE KEY UPDATE num = num + 1//

CREATE PROCEDURE SaveYunSearchLog(IN searchtype VARCHAR(10), IN keyword1 VARCHAR(100), IN keyword2 VARCHAR(100),
  IN keyword3 VARCHAR(100), IN userno VARCHAR(50), IN username VARCHAR(50), IN mac VARCHAR(50), IN ipaddress VARCHAR(50),
  IN searchfrom VARCHAR(10), IN record VARCHAR(20), IN searchtime VARCHAR(20))
  INSERT INTO YunSearchLog (searchtype, keyword1, keyword2, keyword3, userno, username, mac, ipaddress, searchfrom, record, searchtime)
  VALUES (IFNULL(searchtype, ''), IFNULL(keyword1, ''), IFNULL(keyword2, ''), IFNULL(keyword3, ''), IFNULL(userno, ''),
          IFNULL(username, ''), IFNULL(mac, ''), IFNULL(ipaddress, ''), IFNULL(searchfrom, ''), IFNULL(record, '') + 0,
          IFNULL(searchtime, ''))//

CREATE PROCEDURE SaveTrackSearchLog(IN searchtype VARCHAR(10), IN keyword VARCHAR(100), IN username VARCHAR(50), IN mac VARCHAR(50))
  INSERT INTO TrackSearchLog (searchtype, keyword, username, mac)
  VALUES (IFNULL(searchtype, ''), IFNULL(keyword, ''), IFNULL(username, ''), IFNULL(mac, ''))//

CREATE PROCEDURE SaveExceptionLog(IN extype VARCHAR(10), IN exmessage TEXT, IN remark VARCHAR(200), IN username VARCHAR(50), IN mob VARCHAR(50))
  INSERT INTO ExceptionLog (extype, exmessage, remark, username, mob)
  VALUES (IFNULL(extype, ''), IFNULL(exmessage, ''), IFNULL(remark, ''), IFNULL(username, ''), IFNULL(mob, ''))//

CREATE PROCEDURE SaveNoticeSupplierLog(IN sendtype VARCHAR(10), IN sendobj VARCHAR(100), IN sendstate VARCHAR(10),
  IN sendman VARCHAR(50), IN userno VARCHAR(50), IN IpAddress VARCHAR(50), IN mac VARCHAR(50))
  INSERT INTO NoticeSupplierLog (sendtype, sendobj, sendstate, sendman, userno, IpAddress, mac)
  VALUES (IFNULL(sendtype, '') + 0, IFNULL(sendobj, ''), IFNULL(sendstate, '') + 0, IFNULL(sendman, ''), IFNULL(userno, ''),
          IFNULL(IpAddress, ''), IFNULL(mac, ''))//

DELIMITER ;

-- ---------------------------------------------------------------- reference data
INSERT INTO codeadm (CodeType, CodePrefix, codeid) VALUES
 ('YunOrder', 'D', 100000), ('YunSubOrder', 'S', 100000), ('TrackOrder', 'T', 100000), ('YunInfo', 'Y', 100000),
 ('UserNo', 'U', 100000), ('CompanyNo', 'C', 100000), ('CustomerNo', 'K', 100000);

INSERT INTO StationInfo (station, orderbyno) VALUES
 ('上海', 1), ('广东', 2), ('江苏', 3), ('山东', 4), ('浙江', 5), ('河南', 6), ('河北', 7), ('辽宁', 8), ('四川', 9),
 ('湖南', 10), ('湖北', 11), ('福建', 12), ('北京', 13), ('安徽', 14), ('内蒙古', 15), ('澳门', 16), ('黑龙江', 17),
 ('陕西', 18), ('广西', 19), ('江西', 20), ('天津', 21), ('吉林', 22), ('山西', 23), ('重庆', 24), ('云南', 25),
 ('新疆', 26), ('甘肃', 27), ('贵州', 28), ('海南', 29), ('宁夏', 30), ('青海', 31), ('台湾', 32), ('香港', 33), ('西藏', 34);

INSERT INTO KeyWords (type, keywords, orderbyno) VALUES
 (1, '整车', 1), (1, '零担', 2), (1, '冷链', 3), (1, '急运', 4),
 (2, '回程车', 1), (2, '厢式货车', 2), (2, '平板车', 3), (2, '货车', 4),
 (3, '货车', 1), (3, '叉车', 2), (3, '二手', 3),
 (4, '代驾', 1), (4, '加盟', 2), (4, '合作', 3),
 (5, '司机', 1), (5, '调度', 2), (5, '驾驶员', 3),
 (6, '骗子', 1), (6, '曝光', 2),
 (7, '驾驶技巧', 1), (7, '报关', 2), (7, '保险', 3),
 (8, '配送', 1), (8, '新闻', 2), (8, '同城', 3);
-- Type -1 (地区导航 in frmMain) offers the stations.
INSERT INTO KeyWords (type, keywords, orderbyno)
SELECT -1, s.station, s.orderbyno FROM StationInfo s
WHERE s.isdel = 0 AND NOT EXISTS (SELECT 1 FROM KeyWords k WHERE k.type = -1 AND k.keywords = s.station);

INSERT INTO UrlLink (id, name, url) VALUES
 (1, '首页', 'http://127.0.0.1:8056/index.html'), (2, '网站', 'http://127.0.0.1:8056/web/index.html');

INSERT INTO TrackTypeDefault (TypeName, displaycon, orderindex) VALUES
 ('已接单', '您的订单已受理，我们将尽快安排发货。', 1),
 ('已发货', '您的货物已发出，正在运往目的地。', 2),
 ('运输中', '您的货物正在运输途中。', 3),
 ('已到达', '您的货物已到达目的地，等待派送。', 4),
 ('已签收', '您的货物已签收，感谢您的支持！', 5);

INSERT INTO TrackSMSSpread (sendtype, context) VALUES
 ('0', '    手机号为%手机%的用户邀请您加入货物跟踪服务。加入后，您的客户可以随时查询订单跟踪信息，物流服务更安全可控。'),
 ('1', '<p>您好：</p><p>手机号为%手机%的用户邀请您加入货物跟踪服务。</p><p>加入后，您的客户可以随时查询订单跟踪信息，物流服务更安全可控，有效提升服务品质。</p>');

INSERT INTO YunStorePro (proNo, proName, powerFiledName, buyFiledName, tryFiledName, version, downurl, description, orderByNo) VALUES
 ('P00001', '订单管理', 'orderpower', 'orderbuytime', 'ordertrytime', '1.0', 'http://127.0.0.1:8056/store/P00001.exe', '订单录入、签收、回单与统计。', 1),
 ('P00002', '仓储管理', 'stockpower', 'stockbuytime', 'stocktrytime', '1.0', 'http://127.0.0.1:8056/store/P00002.exe', '入库、出库、盘点与库存预警。', 2),
 ('P00003', '车辆调度', 'motopower', 'motobuytime', 'mototrytime', '1.0', 'http://127.0.0.1:8056/store/P00003.exe', '提货、送货车次与调度。', 3),
 ('P00004', '客服管理', 'customerpower', 'customerbuytime', 'customertrytime', '1.0', 'http://127.0.0.1:8056/store/P00004.exe', '客户服务与投诉处理。', 4),
 ('P00005', '财务结算', 'accountpower', 'accountbuytime', 'accounttrytime', '1.0', 'http://127.0.0.1:8056/store/P00005.exe', '应收应付、对账与结算。', 5),
 ('P00006', '云跟踪', 'trackpower', 'trackbuytime', 'tracktrytime', '1.0', 'http://127.0.0.1:8056/store/P00006.exe', '订单跟踪信息发布与查询。', 6);

-- Two screenshots of each product: thumbnail (imgsrc) and full size (imgsrc2).
INSERT INTO YunStoreImg (proNo, imgsrc, imgsrc2) VALUES
 ('P00001', 'http://127.0.0.1:8056/store/img/P00001_1_s.png', 'http://127.0.0.1:8056/store/img/P00001_1.png'),
 ('P00001', 'http://127.0.0.1:8056/store/img/P00001_2_s.png', 'http://127.0.0.1:8056/store/img/P00001_2.png'),
 ('P00002', 'http://127.0.0.1:8056/store/img/P00002_1_s.png', 'http://127.0.0.1:8056/store/img/P00002_1.png'),
 ('P00002', 'http://127.0.0.1:8056/store/img/P00002_2_s.png', 'http://127.0.0.1:8056/store/img/P00002_2.png'),
 ('P00003', 'http://127.0.0.1:8056/store/img/P00003_1_s.png', 'http://127.0.0.1:8056/store/img/P00003_1.png'),
 ('P00003', 'http://127.0.0.1:8056/store/img/P00003_2_s.png', 'http://127.0.0.1:8056/store/img/P00003_2.png'),
 ('P00004', 'http://127.0.0.1:8056/store/img/P00004_1_s.png', 'http://127.0.0.1:8056/store/img/P00004_1.png'),
 ('P00004', 'http://127.0.0.1:8056/store/img/P00004_2_s.png', 'http://127.0.0.1:8056/store/img/P00004_2.png'),
 ('P00005', 'http://127.0.0.1:8056/store/img/P00005_1_s.png', 'http://127.0.0.1:8056/store/img/P00005_1.png'),
 ('P00005', 'http://127.0.0.1:8056/store/img/P00005_2_s.png', 'http://127.0.0.1:8056/store/img/P00005_2.png'),
 ('P00006', 'http://127.0.0.1:8056/store/img/P00006_1_s.png', 'http://127.0.0.1:8056/store/img/P00006_1.png'),
 ('P00006', 'http://127.0.0.1:8056/store/img/P00006_2_s.png', 'http://127.0.0.1:8056/store/img/P00006_2.png');

-- Two post templates for each type frmAddInfo offers (yunTypeNo 1 云货源 .. 8 云配送).
INSERT INTO YunInfoModel (id, yunTypeNo, modelName, InfoContent, orderByNo) VALUES
 (1, '1', '整车', '【出发地】到【目的地】，【货物】【重量】吨，求【车长】米车∽装车时间：【装车时间】', 1),
 (2, '1', '零担', '【出发地】到【目的地】，零担【件数】件，约【重量】公斤，求拼车', 2),
 (3, '2', '回程车', '【车长】米【车型】，【所在地】回【目的地】，可载【载重】吨，求货∽发车时间：【发车时间】', 1),
 (4, '2', '长期车源', '长期有【车长】米【车型】，跑【线路】，求长期货源', 2),
 (5, '3', '出售', '出售【物品】【数量】，【成色】，价格【价格】元∽看货地点：【地点】', 1),
 (6, '3', '求购', '求购【物品】【数量】，预算【价格】元∽要求：【要求】', 2),
 (7, '4', '线路合作', '【公司】有【线路】专线，寻求合作∽合作方式：【合作方式】', 1),
 (8, '4', '仓储合作', '【地点】有仓库【面积】平方米，寻求仓储合作', 2),
 (9, '5', '招聘', '招聘【职位】【人数】名，工作地点：【工作地点】∽要求：【要求】，待遇：【待遇】', 1),
 (10, '5', '求职', '求职【职位】，【年限】年经验，期望工作地点：【工作地点】', 2),
 (11, '6', '曝光', '曝光【对象】，【事由】∽经过：【经过】', 1),
 (12, '6', '提醒', '【时间】在【地点】遇到【事件】，请同行注意', 2),
 (13, '7', '提问', '请问【问题】？∽补充：【补充说明】', 1),
 (14, '7', '运价', '请问【出发地】到【目的地】，【货物】【重量】吨，运价多少？', 2),
 (15, '8', '同城配送', '承接【城市】同城配送，【车型】【数量】辆∽价格：【价格】', 1),
 (16, '8', '区域配送', '承接【城市】到【区域】的配送，【时效】送达', 2);
