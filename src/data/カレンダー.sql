-- カレンダー.mdb: the day type of each calendar day. Every column is TEXT.
CREATE TABLE カレンダー (年 TEXT, 月 TEXT, 日 TEXT, 設定 TEXT);
