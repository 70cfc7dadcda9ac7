-- Schema and first-start rows of one database file, written in SQLite SQL.
-- DB.targets runs it with the sqlite3 tool when the file is missing.
CREATE TABLE TK_環境設定B (
  ID INT PRIMARY KEY,
  バックアップフォルダ VARCHAR(100) COLLATE NOCASE,
  メインDBフォルダ VARCHAR(100) COLLATE NOCASE,
  サーバー機利用 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  SUN1 DATETIME,
  MON1 DATETIME,
  TUE1 DATETIME,
  WED1 DATETIME,
  THU1 DATETIME,
  FRI1 DATETIME,
  SAT1 DATETIME
);
-- Row 1: DB.targets sets the folders like those of the settings file.
INSERT INTO TK_環境設定B (ID, バックアップフォルダ, メインDBフォルダ, サーバー機利用) VALUES (1, '', '', 0);
