-- 端末情報.mdb: the ten time recorder slots, 端末番号 '01'..'10'. Every column is TEXT.
CREATE TABLE 端末 (端末番号 TEXT, 端末名称 TEXT, IPアドレス TEXT, フラグ TEXT, 機種名 TEXT);
INSERT INTO 端末 VALUES ('01', '端末01', '127.0.0.1', '1', 'Calcolo100');
INSERT INTO 端末 VALUES ('02', '端末02', '127.0.0.1', '0', 'Calcolo100');
INSERT INTO 端末 VALUES ('03', '端末03', '127.0.0.1', '0', 'Calcolo100');
INSERT INTO 端末 VALUES ('04', '端末04', '127.0.0.1', '0', 'Calcolo100');
INSERT INTO 端末 VALUES ('05', '端末05', '127.0.0.1', '0', 'Calcolo100');
INSERT INTO 端末 VALUES ('06', '端末06', '127.0.0.1', '0', 'Calcolo100');
INSERT INTO 端末 VALUES ('07', '端末07', '127.0.0.1', '0', 'Calcolo100');
INSERT INTO 端末 VALUES ('08', '端末08', '127.0.0.1', '0', 'Calcolo100');
INSERT INTO 端末 VALUES ('09', '端末09', '127.0.0.1', '0', 'Calcolo100');
INSERT INTO 端末 VALUES ('10', '端末10', '127.0.0.1', '0', 'Calcolo100');
