-- excite_tmp.mdb: imported punches before processing. Every column is TEXT.
CREATE TABLE タイムカードテンプ (月 TEXT, 日 TEXT, 時 TEXT, 分 TEXT, 秒 TEXT, IDコード TEXT, 入退 TEXT, 異例コード TEXT, CR TEXT, IDマーク TEXT, 月マーク TEXT, 移行マーク TEXT, 端末コード TEXT);
