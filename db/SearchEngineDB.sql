-- Schema of database SearchEngineDB (the search index; reached as SearchEngineDB.dbo.X on DBOP247
-- and as [247].SearchEngineDB.dbo.X from DBOPYun; the SQL Server stand-in maps both to
-- SearchEngineDB.X). MariaDB dialect, loaded with the mysql client (DELIMITER).
-- Load order: ENC, SearchEngineDB, AppDB, Workljzx, braririx. Loading needs nothing else; at run
-- time searchYun's member search reads braririx, whose triggers on yuninfo keep YunSearchTab in
-- step with the posts.
-- No reference data: the index only holds what the program creates.
SET SESSION sql_mode = 'NO_ENGINE_SUBSTITUTION';

-- YunSearchTab: index of the posts (braririx.yuninfo), one row per post, searchid = yuninfo.id.
CREATE TABLE YunSearchTab (
  searchid INT PRIMARY KEY,
  infono VARCHAR(50) NOT NULL DEFAULT '',
  type INT NOT NULL DEFAULT 0,
  typename VARCHAR(50) NOT NULL DEFAULT '',
  station VARCHAR(500) NOT NULL DEFAULT '',
  keywords VARCHAR(200) NOT NULL DEFAULT '',
  contenthead VARCHAR(200) NOT NULL DEFAULT '',
  contents TEXT,
  name VARCHAR(50) NOT NULL DEFAULT '',
  mob VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isstate INT NOT NULL DEFAULT 0,
  isdel INT NOT NULL DEFAULT 0,
  KEY (inpttime)
);

-- infosearchtab (= InfoSearchTab): index of news (tablename 'NewsInfo', searchid = AppDB.Information.id)
-- and community posts (tablename 'communitymsg', searchid = AppDB.communitymsg.id); the 云资讯 channel.
CREATE TABLE infosearchtab (
  id INT AUTO_INCREMENT PRIMARY KEY,
  searchid INT NOT NULL DEFAULT 0,
  tablename VARCHAR(50) NOT NULL DEFAULT 'NewsInfo',
  title VARCHAR(200) NOT NULL DEFAULT '',
  content TEXT,
  keywords VARCHAR(200) NOT NULL DEFAULT '',
  station VARCHAR(200) NOT NULL DEFAULT '',
  isdot INT NOT NULL DEFAULT 0,
  jsdot INT NOT NULL DEFAULT 0,
  replynum INT NOT NULL DEFAULT 0,
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (inpttime)
);
-- The other indexes searchAdvanced names (@SearchTab), same shape.
CREATE TABLE BusiOppSearchTab LIKE infosearchtab;
CREATE TABLE ExchangeSearchTab LIKE infosearchtab;
CREATE TABLE PriceSearchTab LIKE infosearchtab;
CREATE TABLE CompanySearchTab LIKE infosearchtab;
CREATE TABLE CommentSearchTab LIKE infosearchtab;

DELIMITER //

-- Table name from a caller's value: brackets/backticks and any db./dbo. prefix dropped, quoted.
CREATE FUNCTION search_tab(t VARCHAR(200)) RETURNS VARCHAR(210) DETERMINISTIC
  RETURN CONCAT('`', SUBSTRING_INDEX(REPLACE(REPLACE(REPLACE(IFNULL(t, ''), '[', ''), ']', ''), '`', ''), '.', -1), '`')//

-- search_words: 1 when txt holds every space-separated word of words, in any order (as a search
-- engine takes a keyword), else 0.
CREATE FUNCTION search_words(txt TEXT, words VARCHAR(200)) RETURNS INT DETERMINISTIC
BEGIN
  DECLARE w VARCHAR(200) DEFAULT TRIM(words);
  WHILE w <> '' DO
    IF LOCATE(SUBSTRING_INDEX(w, ' ', 1), txt) = 0 THEN RETURN 0; END IF;
    SET w = TRIM(SUBSTRING(w, CHAR_LENGTH(SUBSTRING_INDEX(w, ' ', 1)) + 1));
  END WHILE;
  RETURN 1;
END//

-- searchYun: posts of type p1 (empty, 0 or -1 = all) shown in station p2 whose text holds each word of p3.
-- Result: id, searchid, tablename, dep (ordinal 3: the type as text), drawStr, inpttime, des,
-- DisplayContent. p1 9 / 10 searches members instead (member-grid columns).
-- PageCurrent < 1 returns every match (at most 1000), else that page of pageSize.
-- returnRecord = number of matches, returnSearchTime = seconds taken.
CREATE PROCEDURE searchYun(IN p1 VARCHAR(50), IN p2 VARCHAR(100), IN p3 VARCHAR(200),
  IN SearchIp VARCHAR(50), IN SearchId VARCHAR(100), IN SearchTab VARCHAR(100),
  IN pageSize INT, IN PageCurrent INT, IN recordInput INT,
  INOUT returnSearchTime VARCHAR(200), INOUT returnRecord VARCHAR(200))
BEGIN
  DECLARE t0 DATETIME(6) DEFAULT NOW(6);
  DECLARE w TEXT;
  DECLARE n INT DEFAULT IF(IFNULL(PageCurrent, -1) < 1, 1000, GREATEST(IFNULL(NULLIF(pageSize, 0), 20), 1));
  DECLARE o INT DEFAULT IF(IFNULL(PageCurrent, -1) < 1, 0, (PageCurrent - 1) * n);
  -- Empty filters become NULL, so the statement only tests them with IS NULL.
  SET @sy1 = IF(TRIM(IFNULL(p1, '')) IN ('', '0', '-1'), NULL, TRIM(p1));
  SET @sy2 = CONCAT('%', NULLIF(TRIM(IFNULL(p2, '')), ''), '%'), @sy3 = NULLIF(TRIM(IFNULL(p3, '')), '');
  SET @syn = n, @syo = o;
  IF TRIM(IFNULL(p1, '')) IN ('9', '10') THEN
    -- 9 云货主 / 10 云车主: members (braririx.yunmember, MemberType 1 / 0) of province p2 matching p3,
    -- as rows of the member grid.
    SET @syc = (SELECT COUNT(*) FROM braririx.yunmember m WHERE m.isdel = 0 AND m.MemberType = IF(TRIM(p1) = '9', 1, 0)
      AND (@sy2 IS NULL OR m.province LIKE @sy2)
      AND (@sy3 IS NULL OR search_words(CONCAT_WS(' ', m.Company, m.LinkMan, m.mainop, m.province, m.prefecture, m.county), @sy3)));
    SELECT m.id, IF(m.Company <> '', m.Company, IF(m.LinkMan <> '', m.LinkMan, m.mob)) AS drawName, '' AS `会员来源`,
           CONCAT(m.province, m.prefecture, m.county) AS `所在地区`, m.mainop,
           (SELECT COUNT(*) FROM braririx.yuninfo y WHERE y.isdel = 0 AND m.userno <> '' AND y.UserNo = m.userno) AS addyunnum,
           '' AS drawClick, m.userno, m.province, m.prefecture, m.county, m.memberfrom, m.Company AS company,
           m.MemberType AS membertype, m.mob
    FROM braririx.yunmember m WHERE m.isdel = 0 AND m.MemberType = IF(TRIM(p1) = '9', 1, 0)
      AND (@sy2 IS NULL OR m.province LIKE @sy2)
      AND (@sy3 IS NULL OR search_words(CONCAT_WS(' ', m.Company, m.LinkMan, m.mainop, m.province, m.prefecture, m.county), @sy3))
    ORDER BY m.id DESC LIMIT o, n;
  ELSE
  SET w = CONCAT(' FROM ', search_tab(IFNULL(NULLIF(SearchTab, ''), 'YunSearchTab')),
    ' WHERE isdel = 0 AND isstate IN (0,1) AND (? IS NULL OR type = ?) AND (? IS NULL OR station LIKE ?)',
    ' AND (? IS NULL OR search_words(CONCAT_WS('' '', contents, keywords), ?))');
  SET @sq = CONCAT('SELECT COUNT(*) INTO @syc', w);
  PREPARE st FROM @sq;
  EXECUTE st USING @sy1, @sy1, @sy2, @sy2, @sy3, @sy3;
  DEALLOCATE PREPARE st;
  SET @sq = CONCAT('SELECT searchid AS id, searchid, ''YunSearchTab'' AS tablename, CAST(type AS CHAR) AS dep,',
    ' contents AS drawStr, inpttime, station AS des, contents AS DisplayContent', w,
    ' ORDER BY inpttime DESC, searchid DESC LIMIT ?, ?');
  PREPARE st FROM @sq;
  EXECUTE st USING @sy1, @sy1, @sy2, @sy2, @sy3, @sy3, @syo, @syn;
  DEALLOCATE PREPARE st;
  END IF;
  SET returnRecord = CAST(@syc AS CHAR);
  SET returnSearchTime = CAST(ROUND(TIMESTAMPDIFF(MICROSECOND, t0, NOW(6)) / 1000000, 4) AS CHAR);
END//

-- searchAdvanced: rows of the index @SearchTab whose text holds each non-empty p1, p2, p3.
-- Result: tablename, id, searchid, title (ordinal 3), day (ordinal 4, 'mm-dd'), DisplayContent, inpttime.
CREATE PROCEDURE searchAdvanced(IN p1 VARCHAR(100), IN p2 VARCHAR(100), IN p3 VARCHAR(200),
  IN SearchIp VARCHAR(50), IN SearchId VARCHAR(100), IN SearchTab VARCHAR(100),
  IN pageSize INT, IN PageCurrent INT, IN recordInput INT,
  INOUT returnRecord VARCHAR(50), INOUT returnSearchTime VARCHAR(200))
BEGIN
  DECLARE t0 DATETIME(6) DEFAULT NOW(6);
  DECLARE w TEXT;
  SET @sa1 = CONCAT('%', NULLIF(TRIM(IFNULL(p1, '')), ''), '%'), @sa2 = CONCAT('%', NULLIF(TRIM(IFNULL(p2, '')), ''), '%'),
      @sa3 = CONCAT('%', NULLIF(TRIM(IFNULL(p3, '')), ''), '%');
  SET @san = IF(IFNULL(PageCurrent, -1) < 1, 1000, GREATEST(IFNULL(NULLIF(pageSize, 0), 20), 1));
  SET @sao = IF(IFNULL(PageCurrent, -1) < 1, 0, (PageCurrent - 1) * @san);
  SET w = CONCAT(' FROM ', search_tab(IFNULL(NULLIF(SearchTab, ''), 'InfoSearchTab')), ' WHERE isdel = 0',
    ' AND (? IS NULL OR CONCAT_WS('' '', title, content, keywords, station) LIKE ?)',
    ' AND (? IS NULL OR CONCAT_WS('' '', title, content, keywords, station) LIKE ?)',
    ' AND (? IS NULL OR CONCAT_WS('' '', title, content, keywords, station) LIKE ?)');
  SET @sq = CONCAT('SELECT COUNT(*) INTO @sac', w);
  PREPARE st FROM @sq;
  EXECUTE st USING @sa1, @sa1, @sa2, @sa2, @sa3, @sa3;
  DEALLOCATE PREPARE st;
  SET @sq = CONCAT('SELECT tablename, id, searchid, title, DATE_FORMAT(inpttime, ''%m-%d'') AS day,',
    ' content AS DisplayContent, inpttime', w, ' ORDER BY inpttime DESC, id DESC LIMIT ?, ?');
  PREPARE st FROM @sq;
  EXECUTE st USING @sa1, @sa1, @sa2, @sa2, @sa3, @sa3, @sao, @san;
  DEALLOCATE PREPARE st;
  SET returnRecord = CAST(@sac AS CHAR);
  SET returnSearchTime = CAST(ROUND(TIMESTAMPDIFF(MICROSECOND, t0, NOW(6)) / 1000000, 4) AS CHAR);
END//

-- PageYunInfo0_new: the 云资讯 channel for the main grid, page P2 of P3 rows (default 1000) of
-- infosearchtab whose title holds P0; P1 is the caller's total count (not needed here).
CREATE PROCEDURE PageYunInfo0_new(IN P0 VARCHAR(100), IN P1 VARCHAR(20), IN P2 VARCHAR(20), IN P3 VARCHAR(20))
BEGIN
  DECLARE n INT DEFAULT GREATEST(IFNULL(NULLIF(P3, '') + 0, 1000), 1);
  DECLARE o INT DEFAULT (GREATEST(IFNULL(NULLIF(P2, '') + 0, 1), 1) - 1) * n;
  SET P0 = TRIM(IFNULL(P0, ''));
  SELECT searchid, id, title AS `信息内容`, '云资讯' AS `类别`, title AS drawStrInfo,
         isdot + jsdot AS `关注度`, IF(replynum > 0, CONCAT(replynum, ' 回复'), '暂无回复') AS `回复`,
         inpttime AS `发布时间`, isdel, 0 AS isstate, tablename, 0 AS istop, replynum
  FROM infosearchtab
  WHERE isdel = 0 AND (P0 = '' OR title LIKE CONCAT('%', P0, '%'))
  ORDER BY inpttime DESC, id DESC LIMIT o, n;
END//

DELIMITER ;
