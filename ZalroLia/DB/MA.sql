-- Schema and first-start rows of one database file, written in SQLite SQL.
-- DB.targets runs it with the sqlite3 tool when the file is missing.
CREATE TABLE T_分類 (
  分類ID INT PRIMARY KEY,
  分類名 VARCHAR(255) COLLATE NOCASE DEFAULT '',
  アイコンファイル VARCHAR(255) COLLATE NOCASE DEFAULT '',
  アイコンファイル_クリック後 VARCHAR(255) COLLATE NOCASE DEFAULT '',
  アイコンID INT DEFAULT 0,
  更新日 DATETIME
);
CREATE TABLE T_データ種類 (
  データ種類ID INT PRIMARY KEY,
  データ種類 VARCHAR(255) COLLATE NOCASE DEFAULT '',
  アイコンファイル VARCHAR(255) COLLATE NOCASE DEFAULT '',
  アイコンファイル_クリック後 VARCHAR(255) COLLATE NOCASE DEFAULT '',
  アイコンID INT DEFAULT 0,
  保管場所 VARCHAR(255) COLLATE NOCASE,
  備考 VARCHAR(255) COLLATE NOCASE
);
CREATE TABLE T_アイコン (
  アイコンID INTEGER PRIMARY KEY AUTOINCREMENT,
  アイコンファイル VARCHAR(255) COLLATE NOCASE,
  アイコンファイル_クリック後 VARCHAR(255) COLLATE NOCASE
);
CREATE TABLE TP_拡張子 (
  拡張子ID INT PRIMARY KEY,
  拡張子 VARCHAR(10) COLLATE NOCASE,
  処理 VARCHAR(50) COLLATE NOCASE DEFAULT '',
  データ種類ID INT DEFAULT 0,
  処理可能 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  office_Ver VARCHAR(50) COLLATE NOCASE DEFAULT '',
  印刷ボタン表示 YESNO NOT NULL ON CONFLICT REPLACE DEFAULT 0
);
-- One row per icon file in the ICON and ICON_L folders (DB.targets makes them); the ID is the
-- file's number, which is its place in the image lists; the selected image is the next one (_O).
INSERT INTO T_アイコン (アイコンID, アイコンファイル, アイコンファイル_クリック後) VALUES
  (0, '000_フォルダ.bmp', '001_フォルダ_O.bmp'),
  (1, '001_フォルダ_O.bmp', '001_フォルダ_O.bmp'),
  (2, '002_ファイル.bmp', '003_ファイル_O.bmp'),
  (3, '003_ファイル_O.bmp', '003_ファイル_O.bmp'),
  (4, '004_画像.bmp', '005_画像_O.bmp'),
  (5, '005_画像_O.bmp', '005_画像_O.bmp'),
  (6, '006_楽譜.bmp', '007_楽譜_O.bmp'),
  (7, '007_楽譜_O.bmp', '007_楽譜_O.bmp'),
  (8, '008_音楽.bmp', '009_音楽_O.bmp'),
  (9, '009_音楽_O.bmp', '009_音楽_O.bmp'),
  (10, '010_動画.bmp', '011_動画_O.bmp'),
  (11, '011_動画_O.bmp', '011_動画_O.bmp'),
  (12, '012_文書.bmp', '013_文書_O.bmp'),
  (13, '013_文書_O.bmp', '013_文書_O.bmp'),
  (14, '014_スキャナー.bmp', '015_スキャナー_O.bmp'),
  (15, '015_スキャナー_O.bmp', '015_スキャナー_O.bmp'),
  (16, '016_保管場所Err.bmp', '017_保管場所Err_O.bmp'),
  (17, '017_保管場所Err_O.bmp', '017_保管場所Err_O.bmp');
-- 0 = no category (the lists skip it); 32 = the category of scanned pages, kept by the system.
INSERT INTO T_分類 (分類ID, 分類名, アイコンファイル, アイコンファイル_クリック後, アイコンID, 更新日) VALUES
  (0, '分類無し', '000_フォルダ.bmp', '001_フォルダ_O.bmp', 0, datetime('now','localtime')),
  (32, 'スキャナー', '014_スキャナー.bmp', '015_スキャナー_O.bmp', 14, datetime('now','localtime'));
-- 27, 28 and 32 are fixed in the code; 保管場所Err marks a record whose file is gone.
INSERT INTO T_データ種類 (データ種類ID, データ種類, アイコンファイル, アイコンファイル_クリック後, アイコンID) VALUES
  (1, '画像', '004_画像.bmp', '005_画像_O.bmp', 4),
  (2, '文書', '012_文書.bmp', '013_文書_O.bmp', 12),
  (3, '音楽', '008_音楽.bmp', '009_音楽_O.bmp', 8),
  (4, '動画', '010_動画.bmp', '011_動画_O.bmp', 10),
  (27, 'ファイル', '002_ファイル.bmp', '003_ファイル_O.bmp', 2),
  (28, '楽譜', '006_楽譜.bmp', '007_楽譜_O.bmp', 6),
  (32, 'スキャナー', '014_スキャナー.bmp', '015_スキャナー_O.bmp', 14),
  (33, '保管場所Err', '016_保管場所Err.bmp', '017_保管場所Err_O.bmp', 16);
-- The file types the previews handle: ImageKit = image viewer, WebBrowser = browser, MediaPlayer = player.
INSERT INTO TP_拡張子 (拡張子ID, 拡張子, 処理, データ種類ID, 処理可能, office_Ver, 印刷ボタン表示) VALUES
  (1, 'JPG', 'ImageKit', 1, 1, '', 1),
  (2, 'JPEG', 'ImageKit', 1, 1, '', 1),
  (3, 'BMP', 'ImageKit', 1, 1, '', 1),
  (4, 'PNG', 'ImageKit', 1, 1, '', 1),
  (5, 'GIF', 'ImageKit', 1, 1, '', 1),
  (6, 'TIF', 'ImageKit', 1, 1, '', 1),
  (7, 'TIFF', 'ImageKit', 1, 1, '', 1),
  (8, 'PDF', 'WebBrowser', 2, 1, '', 0),
  (9, 'HTM', 'WebBrowser', 2, 1, '', 0),
  (10, 'HTML', 'WebBrowser', 2, 1, '', 0),
  (11, 'TXT', 'WebBrowser', 2, 1, '', 0),
  (12, 'DOC', 'WebBrowser', 2, 1, '2003以前', 0),
  (13, 'DOCX', 'WebBrowser', 2, 1, '2007以降', 0),
  (14, 'XLS', 'WebBrowser', 2, 1, '2003以前', 0),
  (15, 'XLSX', 'WebBrowser', 2, 1, '2007以降', 0),
  (16, 'MP3', 'MediaPlayer', 3, 1, '', 0),
  (17, 'WAV', 'MediaPlayer', 3, 1, '', 0),
  (18, 'WMA', 'MediaPlayer', 3, 1, '', 0),
  (19, 'MID', 'MediaPlayer', 3, 1, '', 0),
  (20, 'MP4', 'MediaPlayer', 4, 1, '', 0),
  (21, 'WMV', 'MediaPlayer', 4, 1, '', 0),
  (22, 'AVI', 'MediaPlayer', 4, 1, '', 0),
  (23, 'MPG', 'MediaPlayer', 4, 1, '', 0);
