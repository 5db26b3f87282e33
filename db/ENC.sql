-- Schema of database ENC (reached by the client as [211].ENC.dbo.X through DBOPYun; the SQL Server
-- stand-in maps that to ENC.X). MariaDB dialect. Load order: ENC, SearchEngineDB, AppDB, Workljzx,
-- braririx (this file depends on nothing; braririx procedures read ENC.Information).
-- Reference data: Information row 1 (trial days in infoTitle) and row 2 (the trial agreement).

-- Information: row 1 = trial length (infoTitle holds the number of days), row 2 = trial agreement.
CREATE TABLE Information (
  id INT AUTO_INCREMENT PRIMARY KEY,
  infoTitle VARCHAR(200) NOT NULL DEFAULT '',
  infoContent MEDIUMTEXT,
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);

-- MemberInfo: one row per company (memberno) and its product licences. The product columns are
-- named by YunStorePro.powerFiledName / buyFiledName / tryFiledName in braririx
-- (power: 0 none, 1 bought, 2 trial; buy/try: expiry times).
CREATE TABLE MemberInfo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  memberno VARCHAR(50) NOT NULL DEFAULT '',
  membername VARCHAR(100) NOT NULL DEFAULT '',
  orderpower INT NOT NULL DEFAULT 0, orderbuytime DATETIME NOT NULL DEFAULT '1900-01-01', ordertrytime DATETIME NOT NULL DEFAULT '1900-01-01',
  stockpower INT NOT NULL DEFAULT 0, stockbuytime DATETIME NOT NULL DEFAULT '1900-01-01', stocktrytime DATETIME NOT NULL DEFAULT '1900-01-01',
  motopower INT NOT NULL DEFAULT 0, motobuytime DATETIME NOT NULL DEFAULT '1900-01-01', mototrytime DATETIME NOT NULL DEFAULT '1900-01-01',
  customerpower INT NOT NULL DEFAULT 0, customerbuytime DATETIME NOT NULL DEFAULT '1900-01-01', customertrytime DATETIME NOT NULL DEFAULT '1900-01-01',
  accountpower INT NOT NULL DEFAULT 0, accountbuytime DATETIME NOT NULL DEFAULT '1900-01-01', accounttrytime DATETIME NOT NULL DEFAULT '1900-01-01',
  trackpower INT NOT NULL DEFAULT 0, trackbuytime DATETIME NOT NULL DEFAULT '1900-01-01', tracktrytime DATETIME NOT NULL DEFAULT '1900-01-01',
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (memberno)
);

-- MemberUserInfo: users of the licensed products (code = mobile), with permission flags.
CREATE TABLE MemberUserInfo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  code VARCHAR(50) NOT NULL DEFAULT '',
  cname VARCHAR(50) NOT NULL DEFAULT '',
  companyNo VARCHAR(50) NOT NULL DEFAULT '',
  company VARCHAR(100) NOT NULL DEFAULT '',
  isadmin INT NOT NULL DEFAULT 0,
  Order_Search TINYINT DEFAULT 0, Order_Add TINYINT DEFAULT 0, Order_Edit TINYINT DEFAULT 0, Order_Statistics TINYINT DEFAULT 0, Order_Print TINYINT DEFAULT 0, Order_Export TINYINT DEFAULT 0,
  Order_Sign TINYINT DEFAULT 0, Order_Scrape TINYINT DEFAULT 0, Order_Del TINYINT DEFAULT 0, BackOrder_Search TINYINT DEFAULT 0, BackOrder_Acc TINYINT DEFAULT 0, BackOrder_CS TINYINT DEFAULT 0,
  BackOrder_Export TINYINT DEFAULT 0, Inventory_Search TINYINT DEFAULT 0, Inventory_Cargo_Add TINYINT DEFAULT 0, Inventory_InCheck TINYINT DEFAULT 0, Inventory_In TINYINT DEFAULT 0, Inventory_Out TINYINT DEFAULT 0,
  Inventory_viewAdm TINYINT DEFAULT 0, Inventory_Export TINYINT DEFAULT 0, Warning_Search TINYINT DEFAULT 0, Warning_Del TINYINT DEFAULT 0, Take_Search TINYINT DEFAULT 0, Take_Trips_Add TINYINT DEFAULT 0,
  Take_Start TINYINT DEFAULT 0, Take_Finish TINYINT DEFAULT 0, Take_Cancel TINYINT DEFAULT 0, Take_Print TINYINT DEFAULT 0, Take_Attemper TINYINT DEFAULT 0, Send_Search TINYINT DEFAULT 0,
  Send_Trips_Add TINYINT DEFAULT 0, Send_Start TINYINT DEFAULT 0, Send_Finish TINYINT DEFAULT 0, Send_Cancel TINYINT DEFAULT 0, Send_Print TINYINT DEFAULT 0, Send_Attemper TINYINT DEFAULT 0,
  Cargo_Search TINYINT DEFAULT 0, Cargo_Add TINYINT DEFAULT 0, Cargo_Mod TINYINT DEFAULT 0, Cargo_Attemper TINYINT DEFAULT 0, CS_Search TINYINT DEFAULT 0, CS_Add TINYINT DEFAULT 0,
  CS_Edit TINYINT DEFAULT 0, CS_Deal TINYINT DEFAULT 0, CS_export TINYINT DEFAULT 0, CS_Del TINYINT DEFAULT 0, Track_Search TINYINT DEFAULT 0, Track_Add TINYINT DEFAULT 0,
  Track_Mod TINYINT DEFAULT 0, Track_Del TINYINT DEFAULT 0, Accounts_Search TINYINT DEFAULT 0, Accounts_Add TINYINT DEFAULT 0, Accounts_Edit TINYINT DEFAULT 0, Accounts_Create TINYINT DEFAULT 0,
  Accounts_Check TINYINT DEFAULT 0, Accounts_Auditing TINYINT DEFAULT 0, Accounts_Sign TINYINT DEFAULT 0, Accounts_Over TINYINT DEFAULT 0, Accounts_Delete TINYINT DEFAULT 0, Accounts_Split TINYINT DEFAULT 0,
  Accounts_Invoice TINYINT DEFAULT 0, Accounts_Credence TINYINT DEFAULT 0, Accounts_Export TINYINT DEFAULT 0, Income_Statistics TINYINT DEFAULT 0, Cost_Statistics TINYINT DEFAULT 0, Profit_Statistics TINYINT DEFAULT 0,
  TransferfeeStatistic_Search TINYINT DEFAULT 0, TransferfeeStatistic_Pay TINYINT DEFAULT 0, TransferfeeStatistic_Export TINYINT DEFAULT 0, TransferfeeStatistic_Del TINYINT DEFAULT 0, Base_Power_Edit TINYINT DEFAULT 0, TransferfeeStatistic_Add TINYINT DEFAULT 0,
  TransferfeeStatistic_Mod TINYINT DEFAULT 0, DriverBill_Search TINYINT DEFAULT 0, DriverBill_Add TINYINT DEFAULT 0, DriverBill_Mod TINYINT DEFAULT 0, DriverBill_Pay TINYINT DEFAULT 0, DriverBill_Export TINYINT DEFAULT 0,
  DriverBill_Del TINYINT DEFAULT 0,
  inptman VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0,
  KEY (code)
);

INSERT INTO Information (id, infoTitle, infoContent) VALUES
 (1, '30', '试用天数：infoTitle 为试用期的天数'),
 (2, '软件试用协议', CONCAT_WS(CHAR(13, 10 USING utf8mb4), '一、试用期自开通之日起计算，试用期内可使用所选产品的全部功能。',
   '二、试用期满后如需继续使用，请在线订购。', '三、试用期间产生的数据在订购后继续保留。', '四、请勿利用本软件从事违法活动，否则将终止试用。'));
