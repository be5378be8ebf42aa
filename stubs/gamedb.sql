-- Stand-in for the game server's database, which is not part of this project: the database,
-- a login for the viewer and the two tables with the columns that src/DatabaseForm.vb reads.
-- The login may also insert and delete, so that the tests can write their own rows.
CREATE DATABASE IF NOT EXISTS gamedb;
CREATE USER IF NOT EXISTS 'gmviewer'@'localhost' IDENTIFIED BY 'gmviewer';
GRANT SELECT, INSERT, DELETE ON gamedb.* TO 'gmviewer'@'localhost';
USE gamedb;
CREATE TABLE IF NOT EXISTS characters (
  account_name VARCHAR(45),
  char_name VARCHAR(35),
  accesslevel INT NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS gm_audit (
  gm_name VARCHAR(100),
  target VARCHAR(45),
  type VARCHAR(20),
  action VARCHAR(200),
  param VARCHAR(200),
  date DATETIME
);
