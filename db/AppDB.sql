-- Schema of database AppDB (DBOP56135's default database; the client names its objects bare).
-- MariaDB dialect, loaded with the mysql client (DELIMITER).
-- Load order: ENC, SearchEngineDB, AppDB, Workljzx, braririx. Save56YunNewsReply/Save56YunBBSReply
-- also bump the reply count in SearchEngineDB.infosearchtab; braririx's Get_CheckCode reads
-- YunRegException.
-- Reference data: areas (Area, AreaDB, with 上海 as the default area), IP and mobile-number areas,
-- version info. News (Information) and community posts (communitymsg) are not seeded.
SET SESSION sql_mode = 'NO_ENGINE_SUBSTITUTION';

-- Area: province / prefecture / county dictionary (provinces by their station names).
CREATE TABLE Area (
  id INT AUTO_INCREMENT PRIMARY KEY,
  province VARCHAR(50) NOT NULL DEFAULT '',
  prefecture VARCHAR(50) NOT NULL DEFAULT '',
  county VARCHAR(50) NOT NULL DEFAULT ''
);
-- AreaDB: the same dictionary, with the default area flagged (isdefault = 1).
CREATE TABLE AreaDB (
  id INT AUTO_INCREMENT PRIMARY KEY,
  province VARCHAR(50) NOT NULL DEFAULT '',
  prefecture VARCHAR(50) NOT NULL DEFAULT '',
  county VARCHAR(50) NOT NULL DEFAULT '',
  isdefault INT NOT NULL DEFAULT 0
);

-- WebInfoLog: activity ticker (type 41 publish, 42 login, 43 register, 44-47 tracking).
CREATE TABLE WebInfoLog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  type VARCHAR(20) NOT NULL DEFAULT '',
  company VARCHAR(100) NOT NULL DEFAULT '',
  memberNo VARCHAR(50) NOT NULL DEFAULT '',
  orderNo VARCHAR(50) NOT NULL DEFAULT '',
  isGr VARCHAR(10) NOT NULL DEFAULT '',
  nick VARCHAR(100) NOT NULL DEFAULT '',
  pId VARCHAR(50) NOT NULL DEFAULT '',
  content VARCHAR(500) NOT NULL DEFAULT '',
  inptName VARCHAR(50) NOT NULL DEFAULT '',
  opTime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (opTime)
);

-- Information: news articles (tablename 'NewsInfo' in SearchEngineDB.infosearchtab); NewsComment: their comments.
CREATE TABLE Information (
  id INT AUTO_INCREMENT PRIMARY KEY,
  infono VARCHAR(50) NOT NULL DEFAULT '',
  InfoTitle VARCHAR(200) NOT NULL DEFAULT '',
  infocontent MEDIUMTEXT,
  isdot INT NOT NULL DEFAULT 0,
  jsdot INT NOT NULL DEFAULT 0,
  commentnum INT NOT NULL DEFAULT 0,
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);
CREATE TABLE NewsComment (
  id INT AUTO_INCREMENT PRIMARY KEY,
  InfoID INT NOT NULL DEFAULT 0,
  CommContent TEXT,
  AddMan VARCHAR(50) NOT NULL DEFAULT '',
  ipaddress VARCHAR(50) NOT NULL DEFAULT '',
  nickname VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (InfoID)
);
-- communitymsg: community posts; communityrevert: their replies.
CREATE TABLE communitymsg (
  id INT AUTO_INCREMENT PRIMARY KEY,
  MSGTitle VARCHAR(200) NOT NULL DEFAULT '',
  MSGcontent MEDIUMTEXT,
  isdot INT NOT NULL DEFAULT 0,
  jsdot INT NOT NULL DEFAULT 0,
  revertcount INT NOT NULL DEFAULT 0,
  username VARCHAR(50) NOT NULL DEFAULT '',
  nick VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);
CREATE TABLE communityrevert (
  id INT AUTO_INCREMENT PRIMARY KEY,
  InfoID INT NOT NULL DEFAULT 0,
  MsgContent TEXT,
  username VARCHAR(50) NOT NULL DEFAULT '',
  ipaddress VARCHAR(50) NOT NULL DEFAULT '',
  nick VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (InfoID)
);

-- IPTABLE: IPv4 ranges (as numbers) to a region.
CREATE TABLE IPTABLE (
  id INT AUTO_INCREMENT PRIMARY KEY,
  StartIpNum BIGINT NOT NULL,
  EndIpNum BIGINT NOT NULL,
  Country VARCHAR(50) NOT NULL DEFAULT '',
  City VARCHAR(50) NOT NULL DEFAULT '',
  KEY (StartIpNum)
);
-- MobileAddress: first 7 digits of a mobile number to province / prefecture.
CREATE TABLE MobileAddress (
  id INT AUTO_INCREMENT PRIMARY KEY,
  number2 INT NOT NULL,
  Province VARCHAR(50) NOT NULL DEFAULT '',
  Prefecture VARCHAR(50) NOT NULL DEFAULT '',
  KEY (number2)
);

-- VersionInfo: client releases (type '0' = the client); minversion = oldest version still allowed.
CREATE TABLE VersionInfo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  type VARCHAR(10) NOT NULL DEFAULT '0',
  version VARCHAR(20) NOT NULL DEFAULT '',
  minversion VARCHAR(20) NOT NULL DEFAULT '',
  remark TEXT,
  downurl VARCHAR(200) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);

-- YunRegException: fallback registration codes stored when the SMS gateway failed.
CREATE TABLE YunRegException (
  id INT AUTO_INCREMENT PRIMARY KEY,
  mob VARCHAR(20) NOT NULL DEFAULT '',
  code VARCHAR(20) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (mob)
);

DELIMITER //

-- Sort key of a dotted version ('1.2.10' -> '00001.00002.00010.00000').
CREATE FUNCTION ver_key(v VARCHAR(50)) RETURNS VARCHAR(30) DETERMINISTIC
  RETURN CONCAT_WS('.',
    LPAD(SUBSTRING_INDEX(CONCAT(IFNULL(v, ''), '.0.0.0.0'), '.', 1) + 0, 5, '0'),
    LPAD(SUBSTRING_INDEX(SUBSTRING_INDEX(CONCAT(IFNULL(v, ''), '.0.0.0.0'), '.', 2), '.', -1) + 0, 5, '0'),
    LPAD(SUBSTRING_INDEX(SUBSTRING_INDEX(CONCAT(IFNULL(v, ''), '.0.0.0.0'), '.', 3), '.', -1) + 0, 5, '0'),
    LPAD(SUBSTRING_INDEX(SUBSTRING_INDEX(CONCAT(IFNULL(v, ''), '.0.0.0.0'), '.', 4), '.', -1) + 0, 5, '0'))//

CREATE PROCEDURE Get_Area()
  SELECT province, prefecture, county FROM Area ORDER BY id//

-- Latest release of type P0: version, minversion, remark, downurl.
CREATE PROCEDURE Get_VersionInfo(IN P0 VARCHAR(10))
  SELECT version, minversion, remark, downurl, inpttime FROM VersionInfo
  WHERE isdel = 0 AND type = IFNULL(NULLIF(P0, ''), '0') ORDER BY id DESC LIMIT 1//

-- Latest client release compared with the version P0 the client runs:
-- updatetype 0 = up to date, 1 = older than minversion (must upgrade), 2 = newer release exists.
CREATE PROCEDURE Get_YunVersion(IN P0 VARCHAR(50))
  SELECT version, minversion, remark, downurl,
         CASE WHEN ver_key(P0) < ver_key(minversion) THEN 1 WHEN ver_key(P0) < ver_key(version) THEN 2 ELSE 0 END AS updatetype
  FROM VersionInfo WHERE isdel = 0 AND type = '0' ORDER BY id DESC LIMIT 1//

-- A news article (counts the view) and its comments; always two result sets.
CREATE PROCEDURE Get_YunInforMation(IN P0 VARCHAR(20))
BEGIN
  UPDATE Information SET isdot = isdot + 1 WHERE id = P0 AND isdel = 0;
  SELECT infono, InfoTitle, IFNULL(infocontent, '') AS infocontent, inpttime, isdot, jsdot, commentnum
  FROM Information WHERE id = P0 AND isdel = 0;
  SELECT nickname AS nick, inpttime, IFNULL(CommContent, '') AS contents
  FROM NewsComment WHERE InfoID = P0 AND isdel = 0 ORDER BY id;
END//

-- A community post (counts the view) and its replies; always two result sets.
CREATE PROCEDURE Get_YunInfoBBS(IN P0 VARCHAR(20))
BEGIN
  UPDATE communitymsg SET isdot = isdot + 1 WHERE id = P0 AND isdel = 0;
  SELECT MSGTitle, IFNULL(MSGcontent, '') AS MSGcontent, inpttime, isdot, jsdot, revertcount
  FROM communitymsg WHERE id = P0 AND isdel = 0;
  SELECT nick, inpttime, IFNULL(MsgContent, '') AS contents
  FROM communityrevert WHERE InfoID = P0 AND isdel = 0 ORDER BY id;
END//

CREATE PROCEDURE Get_brariRixNewsReply(IN P0 VARCHAR(20))
  SELECT id, nickname AS nick, AddMan, inpttime, IFNULL(CommContent, '') AS contents
  FROM NewsComment WHERE InfoID = P0 AND isdel = 0 ORDER BY id//

CREATE PROCEDURE Get_brariRixBBSReply(IN P0 VARCHAR(20))
  SELECT id, nick, username, inpttime, IFNULL(MsgContent, '') AS contents
  FROM communityrevert WHERE InfoID = P0 AND isdel = 0 ORDER BY id//

-- Comment on a news article: RETURN_VALUE 1 saved, 0 no such article or empty text.
CREATE PROCEDURE Save56YunNewsReply(IN InfoID VARCHAR(20), IN CommContent TEXT, IN AddMan VARCHAR(50),
  IN ipaddress VARCHAR(50), IN nickname VARCHAR(50), OUT RETURN_VALUE INT)
BEGIN
  SET RETURN_VALUE = 0;
  IF TRIM(IFNULL(CommContent, '')) <> '' AND EXISTS (SELECT 1 FROM Information WHERE id = InfoID AND isdel = 0) THEN
    INSERT INTO NewsComment (InfoID, CommContent, AddMan, ipaddress, nickname)
    VALUES (InfoID, CommContent, IFNULL(AddMan, ''), IFNULL(ipaddress, ''), IFNULL(nickname, ''));
    UPDATE Information SET commentnum = commentnum + 1 WHERE id = InfoID;
    UPDATE SearchEngineDB.infosearchtab SET replynum = replynum + 1 WHERE tablename = 'NewsInfo' AND searchid = InfoID;
    SET RETURN_VALUE = 1;
  END IF;
END//

-- Reply to a community post: RETURN_VALUE 1 saved, 0 no such post or empty text.
CREATE PROCEDURE Save56YunBBSReply(IN InfoID VARCHAR(20), IN MsgContent TEXT, IN username VARCHAR(50),
  IN ipaddress VARCHAR(50), IN nick VARCHAR(50), OUT RETURN_VALUE INT)
BEGIN
  SET RETURN_VALUE = 0;
  IF TRIM(IFNULL(MsgContent, '')) <> '' AND EXISTS (SELECT 1 FROM communitymsg WHERE id = InfoID AND isdel = 0) THEN
    INSERT INTO communityrevert (InfoID, MsgContent, username, ipaddress, nick)
    VALUES (InfoID, MsgContent, IFNULL(username, ''), IFNULL(ipaddress, ''), IFNULL(nick, ''));
    UPDATE communitymsg SET revertcount = revertcount + 1 WHERE id = InfoID;
    UPDATE SearchEngineDB.infosearchtab SET replynum = replynum + 1 WHERE tablename <> 'NewsInfo' AND searchid = InfoID;
    SET RETURN_VALUE = 1;
  END IF;
END//

-- Latest publish events for the activity ticker (nick, optime, content).
CREATE PROCEDURE Get_YunWebLogDt_new()
  SELECT id, type, nick, opTime AS optime, content, company, orderNo AS orderno
  FROM WebInfoLog WHERE isdel = 0 AND type = '41' ORDER BY id DESC LIMIT 20//

-- Latest tracking events for the tracking ticker.
CREATE PROCEDURE Get_YunTrackWebLogDt()
  SELECT id, type, nick, opTime AS optime, content, company, orderNo AS orderno
  FROM WebInfoLog WHERE isdel = 0 AND type IN ('44', '45', '46', '47') ORDER BY id DESC LIMIT 20//

CREATE PROCEDURE Save_YunRegException(IN mob VARCHAR(20), IN code VARCHAR(20))
  INSERT INTO YunRegException (mob, code) VALUES (IFNULL(mob, ''), IFNULL(code, ''))//

-- P0 type, P1 company, P2 memberno, P3 orderno, P4 nick, P5 content, P6 pid, P7 inptMan.
CREATE PROCEDURE Save_WebInfoLog(IN P0 VARCHAR(20), IN P1 VARCHAR(100), IN P2 VARCHAR(50), IN P3 VARCHAR(50),
  IN P4 VARCHAR(100), IN P5 VARCHAR(500), IN P6 VARCHAR(50), IN P7 VARCHAR(50))
  INSERT INTO WebInfoLog (type, company, memberNo, orderNo, nick, content, pId, inptName)
  VALUES (IFNULL(P0, ''), IFNULL(P1, ''), IFNULL(P2, ''), IFNULL(P3, ''), IFNULL(P4, ''), IFNULL(P5, ''), IFNULL(P6, ''), IFNULL(P7, ''))//

DELIMITER ;

INSERT INTO Area (province, prefecture, county) VALUES
 ('上海', '上海', '浦东新区'), ('上海', '上海', '黄浦区'), ('上海', '上海', '闵行区'), ('上海', '上海', '嘉定区'),
 ('北京', '北京', '朝阳区'), ('北京', '北京', '海淀区'), ('北京', '北京', '东城区'),
 ('江苏', '南京', '玄武区'), ('江苏', '南京', '鼓楼区'), ('江苏', '苏州', '姑苏区'), ('江苏', '苏州', '昆山'), ('江苏', '无锡', '梁溪区'),
 ('浙江', '杭州', '西湖区'), ('浙江', '杭州', '上城区'), ('浙江', '宁波', '海曙区'), ('浙江', '宁波', '北仑区'),
 ('广东', '广州', '天河区'), ('广东', '广州', '越秀区'), ('广东', '深圳', '南山区'), ('广东', '深圳', '福田区'),
 ('山东', '济南', '历下区'), ('山东', '青岛', '市南区'), ('山东', '青岛', '黄岛区');
INSERT INTO AreaDB (province, prefecture, county, isdefault)
  SELECT province, prefecture, county, IF(id = 1, 1, 0) FROM Area ORDER BY id;

-- 127.0.0.0/8, 10.0.0.0/8, 172.16.0.0/12, 192.168.0.0/16.
INSERT INTO IPTABLE (StartIpNum, EndIpNum, Country, City) VALUES
 (2130706432, 2147483647, '上海', '上海'), (167772160, 184549375, '上海', '上海'),
 (2886729728, 2887778303, '上海', '上海'), (3232235520, 3232301055, '上海', '上海');

INSERT INTO MobileAddress (number2, Province, Prefecture) VALUES
 (1380000, '上海', '上海'), (1381234, '上海', '上海'), (1891234, '上海', '上海'), (1391234, '北京', '北京'),
 (1361234, '江苏', '南京'), (1371234, '浙江', '杭州'), (1501234, '广东', '广州'), (1861234, '山东', '济南');

INSERT INTO VersionInfo (type, version, minversion, remark, downurl) VALUES
 ('0', '1.0.1', '1.0.0', CONCAT_WS(CHAR(13, 10 USING utf8mb4), '1. 新增货物跟踪批量导入。', '2. 优化信息搜索速度。', '3. 修正若干已知问题。'), 'http://127.0.0.1:8056/update/setup.exe');
