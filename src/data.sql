CREATE TABLE steel (code TEXT NOT NULL PRIMARY KEY, `x座標` TEXT, `y座標` TEXT, koumoku TEXT, font_n TEXT, font_s TEXT);
INSERT INTO steel VALUES ('0', '0', '0', '', '', '');
INSERT INTO steel VALUES ('1', '125', '16', '', 'ＭＳ 明朝', '12');
INSERT INTO steel VALUES ('2', '130', '22', '', 'ＭＳ 明朝', '12');
INSERT INTO steel VALUES ('3', '130', '26', '', 'ＭＳ 明朝', '12');
INSERT INTO steel VALUES ('4', '130', '12', '', 'ＭＳ 明朝', '10');
INSERT INTO steel VALUES ('5', '135', '31', '', 'ＭＳ 明朝', '20');
CREATE TABLE shouhin (code TEXT NOT NULL PRIMARY KEY CHECK (code <> ''), name TEXT, tanka INTEGER);
CREATE TABLE kokyaku (code TEXT NOT NULL PRIMARY KEY CHECK (code <> ''), name TEXT);
CREATE TABLE uriage (no TEXT NOT NULL, gyo INTEGER NOT NULL, hiduke TEXT, kokyaku TEXT, kenmei TEXT,
  shouhin TEXT, suuryou INTEGER, tanka INTEGER, kingaku INTEGER, bikou TEXT, PRIMARY KEY (no, gyo));
