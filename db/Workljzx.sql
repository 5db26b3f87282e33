-- Schema of database Workljzx (DBOP247's default database; the client names its objects bare).
-- MariaDB dialect. Load order: ENC, SearchEngineDB, AppDB, Workljzx, braririx (no dependencies).
-- No reference data (NickLibrary has no caller that needs rows).

-- NickLibrary: nicknames picked at random (top 1 nick ... order by newid()).
CREATE TABLE NickLibrary (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nick VARCHAR(50) NOT NULL DEFAULT '',
  inpttime DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  isdel INT NOT NULL DEFAULT 0
);
