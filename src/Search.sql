-- Search.mdb: the two national classifications and the saved codes. Off Windows the build makes
-- Search.mdb beside Search.exe from this file, as an SQLite database, when none is there yet.

-- Economic activities (ISIC): section, division, group, class.
CREATE TABLE ISIC41 (Level1 TEXT, DescMon TEXT);
CREATE TABLE ISIC42 (Level2 TEXT, DescMon TEXT);
CREATE TABLE ISIC43 (Level3 TEXT, DescMon TEXT);
CREATE TABLE ISIC44 (Level1 TEXT, Level2 TEXT, Level3 TEXT, Level4 TEXT, DescMon TEXT, Metadata TEXT);

-- Occupations (ISCO): major, sub-major, minor and unit group, and the detailed occupations.
CREATE TABLE ISCO81 (Level1 TEXT, DescMon TEXT);
CREATE TABLE ISCO82 (Level2 TEXT, DescMon TEXT);
CREATE TABLE ISCO83 (Level3 TEXT, DescMon TEXT);
CREATE TABLE ISCO84 (Level1 TEXT, Level2 TEXT, Level3 TEXT, Level4 TEXT, DescMon TEXT, Metadata TEXT);
CREATE TABLE ISCO87 (Level1 TEXT, Level2 TEXT, Level3 TEXT, Level4 TEXT, Level5 TEXT, DescMon TEXT);

-- iClass 1: ISIC classes, 2: ISCO unit groups.
CREATE TABLE Saved (iClass INTEGER, Code TEXT);

INSERT INTO ISIC41 VALUES ('A', 'Хөдөө аж ахуй, ойн аж ахуй, загас барилт, ан агнуур');
INSERT INTO ISIC41 VALUES ('C', 'Боловсруулах үйлдвэрлэл');
INSERT INTO ISIC41 VALUES ('P', 'Боловсрол');
INSERT INTO ISIC42 VALUES ('01', 'Ургамал, мал аж ахуй, ан агнуур ба холбогдох үйлчилгээ');
INSERT INTO ISIC42 VALUES ('10', 'Хүнсний бүтээгдэхүүн үйлдвэрлэх');
INSERT INTO ISIC42 VALUES ('85', 'Боловсрол');
INSERT INTO ISIC43 VALUES ('011', 'Нэг наст ургамал тариалах');
INSERT INTO ISIC43 VALUES ('014', 'Мал аж ахуй');
INSERT INTO ISIC43 VALUES ('105', 'Сүүн бүтээгдэхүүн үйлдвэрлэх');
INSERT INTO ISIC43 VALUES ('851', 'Бага, суурь боловсрол');
INSERT INTO ISIC44 VALUES ('A', '01', '011', '0111', 'Үр тариа, буурцагт ургамал, тосны ургамал тариалах', 'Улаан буудай, арвай, овъёос, рапс тариалах үйл ажиллагаа орно.');
INSERT INTO ISIC44 VALUES ('A', '01', '014', '0144', 'Хонь, ямаа өсгөх', 'Хонь, ямаа өсгөж үржүүлэх, ноос, ноолуур самнах үйл ажиллагаа орно.');
INSERT INTO ISIC44 VALUES ('C', '10', '105', '1050', 'Сүүн бүтээгдэхүүн үйлдвэрлэх', 'Шингэн сүү, тараг, бяслаг, айраг үйлдвэрлэх үйл ажиллагаа орно.');
INSERT INTO ISIC44 VALUES ('P', '85', '851', '8510', 'Бага, суурь боловсрол', 'Бага болон суурь боловсролын ерөнхий сургуулийн сургалт орно.');

INSERT INTO ISCO81 VALUES ('2', 'Мэргэжилтэн');
INSERT INTO ISCO81 VALUES ('6', 'Хөдөө аж ахуй, ойн аж ахуй, загас агнуурын ур чадвартай ажилтан');
INSERT INTO ISCO82 VALUES ('22', 'Эрүүл мэндийн мэргэжилтэн');
INSERT INTO ISCO82 VALUES ('23', 'Боловсролын мэргэжилтэн');
INSERT INTO ISCO82 VALUES ('61', 'Зах зээлд чиглэсэн хөдөө аж ахуйн ур чадвартай ажилтан');
INSERT INTO ISCO83 VALUES ('221', 'Эмч');
INSERT INTO ISCO83 VALUES ('234', 'Бага боловсрол, сургуулийн өмнөх боловсролын багш');
INSERT INTO ISCO83 VALUES ('612', 'Мал аж ахуй эрхлэгч');
INSERT INTO ISCO84 VALUES ('2', '22', '221', '2211', 'Ерөнхий мэргэжлийн эмч', 'Өвчин, гэмтлийг оношлох, эмчлэх, урьдчилан сэргийлэх ажил гүйцэтгэнэ.');
INSERT INTO ISCO84 VALUES ('2', '23', '234', '2341', 'Бага ангийн багш', 'Бага ангийн сурагчдад унших, бичих, тоо бодохыг заана.');
INSERT INTO ISCO84 VALUES ('6', '61', '612', '6121', 'Мал, сүүний аж ахуй эрхлэгч', 'Адуу, үхэр, хонь, ямаа, тэмээ маллаж, сүү, мах, ноолуур бэлтгэнэ.');
INSERT INTO ISCO87 VALUES ('2', '22', '221', '2211', '221101', 'Өрхийн эмч');
INSERT INTO ISCO87 VALUES ('2', '22', '221', '2211', '221102', 'Сумын эмч');
INSERT INTO ISCO87 VALUES ('2', '23', '234', '2341', '234101', 'Бага ангийн багш');
INSERT INTO ISCO87 VALUES ('6', '61', '612', '6121', '612101', 'Малчин');
