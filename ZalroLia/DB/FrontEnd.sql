-- Schema and first-start rows of one database file, written in SQLite SQL.
-- DB.targets runs it with the sqlite3 tool when the file is missing.
-- The front end. Its linked tables are rows of MSysLinks (Connect = ';DATABASE=' and the file,
-- set by DB.targets and re-pointed by the program through DAO); the stand-in attaches those files.
-- Its saved queries are rows of MSysQueries, made TEMP views on opening (a view stored in the file
-- could not see the attached files' tables).
CREATE TABLE MSysLinks (
  Name VARCHAR(64) PRIMARY KEY,
  Connect VARCHAR(255),
  SourceTableName VARCHAR(64)
);
CREATE TABLE MSysQueries (
  Seq INT,
  Name VARCHAR(64) PRIMARY KEY,
  SQL TEXT
);
CREATE TABLE TR_変更内容 (
  変更ID INT PRIMARY KEY,
  変更日付 DATETIME,
  変更内容 TEXT COLLATE NOCASE
);
-- Connect holds the file's role until DB.targets writes the path.
INSERT INTO MSysLinks (Name, Connect, SourceTableName) VALUES
  ('TK_環境設定', 'SET', 'TK_環境設定'),
  ('T_環境', 'SET', 'T_環境'),
  ('T_データ管理', 'DB', 'T_データ管理'),
  ('TY_接続状況', 'DB', 'TY_接続状況'),
  ('T_分類', 'MA', 'T_分類'),
  ('T_データ種類', 'MA', 'T_データ種類'),
  ('T_アイコン', 'MA', 'T_アイコン'),
  ('TP_拡張子', 'MA', 'TP_拡張子'),
  ('TW_データ管理', 'WK', 'TW_データ管理'),
  ('TW_文字検索', 'WK', 'TW_文字検索'),
  ('TW_分類', 'WK', 'TW_分類'),
  ('TW_照会', 'WK', 'TW_照会');
-- Saved queries, in the order they are made (a query after the ones it reads).
INSERT INTO MSysQueries (Seq, Name, SQL) VALUES
  (1, 'Q_データ管理_説明', 'SELECT T_データ管理.データ管理ID, T_データ管理.データ種類ID, T_データ管理.分類ID01, T_データ管理.分類ID02, T_データ管理.分類ID03, T_データ管理.分類ID04, T_データ管理.分類ID05, T_データ種類.データ種類, iif(T_データ種類.アイコンID IS NULL, 0, T_データ種類.アイコンID) AS アイコンID, iif(T_データ管理.分類ID01 = 0, iif(T_データ管理.グループ01 IS NULL, '''', T_データ管理.グループ01), B1.分類名) AS 分類名01, iif(T_データ管理.分類ID02 = 0, iif(T_データ管理.グループ02 IS NULL, '''', T_データ管理.グループ02), B2.分類名) AS 分類名02, iif(T_データ管理.分類ID03 = 0, iif(T_データ管理.グループ03 IS NULL, '''', T_データ管理.グループ03), B3.分類名) AS 分類名03, iif(T_データ管理.分類ID04 = 0, iif(T_データ管理.グループ04 IS NULL, '''', T_データ管理.グループ04), B4.分類名) AS 分類名04, iif(T_データ管理.分類ID05 = 0, iif(T_データ管理.グループ05 IS NULL, '''', T_データ管理.グループ05), B5.分類名) AS 分類名05, iif(B1.アイコンID IS NULL, 0, B1.アイコンID) AS 分類01_アイコンID, iif(B2.アイコンID IS NULL, 0, B2.アイコンID) AS 分類02_アイコンID, iif(B3.アイコンID IS NULL, 0, B3.アイコンID) AS 分類03_アイコンID, iif(B4.アイコンID IS NULL, 0, B4.アイコンID) AS 分類04_アイコンID, iif(B5.アイコンID IS NULL, 0, B5.アイコンID) AS 分類05_アイコンID, T_データ管理.グループ01, T_データ管理.グループ02, T_データ管理.グループ03, T_データ管理.グループ04, T_データ管理.グループ05, T_データ管理.グループ, T_データ管理.説明, T_データ管理.追番, T_データ管理.保管場所, T_データ管理.保管フォルダ, T_データ管理.備考, T_データ管理.スキャナー取り込み区分, T_データ管理.画像縦横, T_データ管理.文字項目01, T_データ管理.文字項目02, T_データ管理.文字項目03, T_データ管理.文字項目04, T_データ管理.文字項目05, T_データ管理.文字項目06, T_データ管理.文字項目07, T_データ管理.文字項目08, T_データ管理.文字項目09, T_データ管理.文字項目10, T_データ管理.文字項目11, T_データ管理.文字項目12, T_データ管理.文字項目13, T_データ管理.文字項目14, T_データ管理.文字項目15, T_データ管理.文字項目16, T_データ管理.文字項目17, T_データ管理.文字項目18, T_データ管理.文字項目19, T_データ管理.文字項目20, T_データ管理.数字項目01, T_データ管理.数字項目02, T_データ管理.数字項目03, T_データ管理.数字項目04, T_データ管理.数字項目05, T_データ管理.数字項目06, T_データ管理.数字項目07, T_データ管理.数字項目08, T_データ管理.数字項目09, T_データ管理.数字項目10, T_データ管理.チェック項目01, T_データ管理.チェック項目02, T_データ管理.チェック項目03, T_データ管理.チェック項目04, T_データ管理.チェック項目05, T_データ管理.チェック項目06, T_データ管理.チェック項目07, T_データ管理.チェック項目08, T_データ管理.チェック項目09, T_データ管理.チェック項目10, T_データ管理.日付項目01, T_データ管理.日付項目02, T_データ管理.日付項目03, T_データ管理.日付項目04, T_データ管理.日付項目05, T_データ管理.新規作成日, T_データ管理.更新日 FROM ((((((T_データ管理 LEFT JOIN T_分類 AS B1 ON T_データ管理.分類ID01 = B1.分類ID) LEFT JOIN T_分類 AS B2 ON T_データ管理.分類ID02 = B2.分類ID) LEFT JOIN T_分類 AS B3 ON T_データ管理.分類ID03 = B3.分類ID) LEFT JOIN T_分類 AS B4 ON T_データ管理.分類ID04 = B4.分類ID) LEFT JOIN T_分類 AS B5 ON T_データ管理.分類ID05 = B5.分類ID) LEFT JOIN T_データ種類 ON T_データ管理.データ種類ID = T_データ種類.データ種類ID) ORDER BY iif(T_データ管理.分類ID01 = 0, T_データ管理.グループ01, B1.分類名), iif(T_データ管理.分類ID02 = 0, T_データ管理.グループ02, B2.分類名), iif(T_データ管理.分類ID03 = 0, T_データ管理.グループ03, B3.分類名), iif(T_データ管理.分類ID04 = 0, T_データ管理.グループ04, B4.分類名), iif(T_データ管理.分類ID05 = 0, T_データ管理.グループ05, B5.分類名), T_データ管理.グループ, T_データ管理.説明, T_データ管理.追番'),
  (2, 'Q_データ管理_説明_文字検索', 'SELECT Q.* FROM Q_データ管理_説明 AS Q, TW_文字検索 AS S WHERE S.検索文字ID = 1 AND Q.説明 LIKE ''%'' || S.検索文字 || ''%'' ORDER BY Q.分類名01, Q.分類名02, Q.分類名03, Q.分類名04, Q.分類名05, Q.グループ, Q.説明, Q.追番'),
  (3, 'Q_データ管理_説明_先頭文字検索', 'SELECT Q.* FROM Q_データ管理_説明 AS Q, TW_文字検索 AS S WHERE S.検索文字ID = 1 AND Q.説明 LIKE S.検索文字 || ''%'' ORDER BY Q.分類名01, Q.分類名02, Q.分類名03, Q.分類名04, Q.分類名05, Q.グループ, Q.説明, Q.追番'),
  (4, 'Q_第一分類名', 'SELECT DISTINCT 分類名01 AS 第一分類名 FROM Q_データ管理_説明 WHERE 分類名01 > '''''),
  (5, 'Q_アイコン', 'SELECT アイコンID, アイコンファイル, アイコンファイル_クリック後 FROM T_アイコン ORDER BY アイコンID'),
  (6, 'Q_T_データ管理_スキャナー取込件数', 'SELECT Count(データ管理ID) AS データ管理IDのカウント FROM T_データ管理 WHERE スキャナー取り込み区分 = 1'),
  (7, 'Q_データ管理IDの最大', 'SELECT iif(Max(データ管理ID) IS NULL, 0, Max(データ管理ID)) AS データ管理IDの最大 FROM T_データ管理'),
  (8, 'Q_TW_データ管理_追加分', 'SELECT M.データ管理IDの最大, W.データ管理ID, W.データ種類ID, W.説明, W.保管場所, W.備考, W.分類ID01, W.分類ID02, W.分類ID03, W.分類ID04, W.分類ID05, W.グループ01, W.グループ02, W.グループ03, W.グループ04, W.グループ05, W.グループ, W.追番, W.スキャナー取り込み区分, W.保管フォルダ, W.画像縦横, iif(W.新規作成日 IS NULL, datetime(''now'',''localtime''), W.新規作成日) AS 新規作成日, W.更新日 FROM TW_データ管理 AS W, Q_データ管理IDの最大 AS M WHERE (W.データ区分 IS NULL OR W.データ区分 = 0) AND NOT EXISTS (SELECT 1 FROM TW_データ管理 AS X WHERE X.データ区分 = 1 AND X.保管場所 = W.保管場所)'),
  (9, 'Q_データ管理_印刷データ', 'SELECT データ管理ID, データ種類ID, 説明, 保管場所, 追番, スキャナー取り込み区分, 画像縦横, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05, グループ01, グループ02, グループ03, グループ04, グループ05, グループ FROM T_データ管理 ORDER BY 追番, データ管理ID'),
  (10, 'Q_データ管理_印刷データ_縦', 'SELECT データ管理ID, データ種類ID, 説明, 保管場所, 追番, スキャナー取り込み区分, 画像縦横, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05 FROM T_データ管理 WHERE 画像縦横 = ''縦'' ORDER BY 追番'),
  (11, 'Q_データ管理_印刷データ_横', 'SELECT データ管理ID, データ種類ID, 説明, 保管場所, 追番, スキャナー取り込み区分, 画像縦横, 分類ID01, 分類ID02, 分類ID03, 分類ID04, 分類ID05 FROM T_データ管理 WHERE 画像縦横 = ''横'' ORDER BY 追番'),
  (12, 'Q_データ管理_文字項目01', 'SELECT DISTINCT 文字項目01 FROM T_データ管理 WHERE 文字項目01 > '''' ORDER BY 文字項目01'),
  (13, 'Q_データ管理_文字項目02', 'SELECT DISTINCT 文字項目02 FROM T_データ管理 WHERE 文字項目02 > '''' ORDER BY 文字項目02');
