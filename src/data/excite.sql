-- excite.mdb: the master database. Each month's YYYYMMexcite.mdb is a file copy of it.
-- Every column is TEXT: the program writes and compares every value as text.
CREATE TABLE 起動 (起動年 TEXT, 起動月 TEXT, 書き出しpath TEXT, リストアpath TEXT, バックアップpath TEXT);
CREATE TABLE 会社 (会社名 TEXT, 郵便番号 TEXT, 住所1 TEXT, 住所2 TEXT, 電話番号 TEXT, FAX番号 TEXT, 担当部課 TEXT, 担当者名 TEXT, E_MAILアドレス TEXT, 締日 TEXT NOT NULL, 日替時刻 TEXT NOT NULL, 休日指定日 TEXT, 法定外休日指定日 TEXT);
CREATE TABLE 区分 (区分 TEXT NOT NULL PRIMARY KEY, 就業開始時刻 TEXT, 就業終了時刻 TEXT, 遅刻早退開始時刻 TEXT, 遅刻早退終了時刻 TEXT, 休憩1開始時刻 TEXT, 休憩1終了時刻 TEXT, 休憩2開始時刻 TEXT, 休憩2終了時刻 TEXT, 休憩3開始時刻 TEXT, 休憩3終了時刻 TEXT, 早出開始時刻 TEXT, 早出終了時刻 TEXT, 残業開始時刻 TEXT, 残業終了時刻 TEXT, 深夜開始時刻 TEXT, 深夜終了時刻 TEXT, 丸め方法 TEXT, 就業丸め単位 TEXT, 遅早丸め単位 TEXT, 残業丸め単位 TEXT, 残業基準時数 TEXT);
CREATE TABLE 個人 (NO TEXT NOT NULL, 社員番号 TEXT NOT NULL, 氏名 TEXT, 機器 TEXT, 端末番号 TEXT, カード番号 TEXT, 区分 TEXT, 対象 TEXT, ＩＤ TEXT, PRIMARY KEY (NO, 社員番号));
CREATE TABLE 名寄せ個人 (NO TEXT, 社員番号 TEXT, 氏名 TEXT, 機器 TEXT, 端末番号 TEXT, カード番号 TEXT, 区分 TEXT, 対象 TEXT, ＩＤ TEXT);
CREATE TABLE タイムカード (月 TEXT, 日 TEXT, 時 TEXT, 分 TEXT, 秒 TEXT, IDコード TEXT, 入退 TEXT, 異例コード TEXT, CR TEXT);
CREATE TABLE 名寄せタイムカード (月 TEXT, 日 TEXT, 時 TEXT, 分 TEXT, 秒 TEXT, IDコード TEXT, 入退 TEXT, 異例コード TEXT, CR TEXT);
CREATE TABLE タイムカードテンプ (月 TEXT, 日 TEXT, 時 TEXT, 分 TEXT, 秒 TEXT, IDコード TEXT, 入退 TEXT, 異例コード TEXT, CR TEXT);
CREATE TABLE 名寄せタイムカードテンプ (月 TEXT, 日 TEXT, 時 TEXT, 分 TEXT, 秒 TEXT, IDコード TEXT, 入退 TEXT, 異例コード TEXT, CR TEXT);
CREATE TABLE 事由 (月 TEXT, 日 TEXT, IDコード TEXT, 事由 TEXT, CR TEXT);
INSERT INTO 起動 VALUES (NULL, NULL, NULL, NULL, NULL);
INSERT INTO 会社 (締日, 日替時刻) VALUES ('20', '03:00');
