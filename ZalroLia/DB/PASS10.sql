-- Schema and first-start rows of one database file, written in SQLite SQL.
-- DB.targets runs it with the sqlite3 tool when the file is missing.
CREATE TABLE T_利用者 (
  利用者名 VARCHAR(255) COLLATE NOCASE,
  パスワード VARCHAR(255) COLLATE NOCASE,
  購入台数 INT DEFAULT 0,
  登録日付 DATETIME,
  インストール日付 DATETIME
);
-- One row as a new installation has it: freeware (購入台数 = 0), no installation date yet (the
-- first start shows the licence agreement, whose 同意する records it).
INSERT INTO T_利用者 (利用者名, パスワード, 購入台数, 登録日付, インストール日付) VALUES ('', '', 0, NULL, NULL);
