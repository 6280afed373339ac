-- わりあてーる体験版_H21FY_.mdb: the tables and columns the code uses, and the rows a trial user starts with.
-- Types: INTEGER -> Int32, TEXT -> String, BOOLEAN -> Boolean (0/1), DATETIME -> DateTime ('HH:MM:SS' = a time alone), REAL -> Single/Double.

CREATE TABLE 事業者登録 (
  居宅サービス事業所番号 TEXT COLLATE NOCASE,
  居宅サービス事業者 TEXT,
  郵便番号 TEXT,
  所在地 TEXT,
  連絡先 TEXT,
  メールアドレス TEXT,
  SMTP TEXT NOT NULL ON CONFLICT REPLACE DEFAULT '',
  級地区分 TEXT,
  サービス識別 TEXT,
  URL月 TEXT NOT NULL ON CONFLICT REPLACE DEFAULT '',
  URL火 TEXT NOT NULL ON CONFLICT REPLACE DEFAULT '',
  URL水 TEXT NOT NULL ON CONFLICT REPLACE DEFAULT '',
  URL木 TEXT NOT NULL ON CONFLICT REPLACE DEFAULT '',
  URL金 TEXT NOT NULL ON CONFLICT REPLACE DEFAULT '',
  URL土 TEXT NOT NULL ON CONFLICT REPLACE DEFAULT '',
  URL日 TEXT NOT NULL ON CONFLICT REPLACE DEFAULT ''
);

CREATE TABLE 介護支援事業者 (
  整理番号 INTEGER PRIMARY KEY,
  事業所番号 TEXT,
  事業所名 TEXT,
  郵便番号 TEXT,
  住所 TEXT,
  連絡先 TEXT,
  担当 TEXT,
  メールアドレス TEXT
);

CREATE TABLE サービス実施者 (
  整理番号 INTEGER PRIMARY KEY,
  氏名 TEXT,
  よみ TEXT,
  生年月日 TEXT,
  年齢 INTEGER,
  郵便番号 TEXT,
  住所 TEXT,
  連絡先 TEXT,
  Fax TEXT,
  携帯電話番号 TEXT,
  メールアドレス TEXT,
  資格 TEXT,
  勤務形態 TEXT,
  実施年月 TEXT,
  勤務時間開始 TEXT,
  勤務時間終了 TEXT,
  出勤日月 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  出勤日火 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  出勤日水 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  出勤日木 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  出勤日金 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  出勤日土 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  出勤日日 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE サービス受給者 (
  整理番号 INTEGER PRIMARY KEY,
  保険者番号 INTEGER,
  保険者名 TEXT,
  被保険者番号 INTEGER,
  被保険者類別第1号 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  被保険者類別第2号 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  被保険者類別第3号 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  よみ TEXT,
  氏名 TEXT,
  種類 INTEGER,
  サービス内容 TEXT,
  開始 TEXT,
  終了 TEXT,
  要介護区分 TEXT,
  郵便番号 TEXT,
  住所 TEXT,
  連絡先 TEXT,
  利用日月 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  利用日火 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  利用日水 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  利用日木 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  利用日金 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  利用日土 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  利用日日 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  依頼元 TEXT,
  サービス事業者 TEXT,
  実施年月 TEXT,
  介護の種類 TEXT,
  公費負担者番号 INTEGER,
  公費受給者番号 INTEGER,
  生年月日 TEXT,
  年齢 INTEGER,
  性別男 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  性別女 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  介護区分 TEXT,
  変更後介護区分 TEXT,
  介護区分変更日 TEXT,
  認定有効期間開始 TEXT,
  認定有効期間終了 TEXT,
  居宅サービス業者番号 TEXT,
  居宅サービス業者事業所名 TEXT,
  居宅サービス業者事業所所在地 TEXT,
  居宅サービス業者事業所連絡先 TEXT,
  担当者名 TEXT,
  居宅サービス計画作成依頼届出月日 TEXT,
  介護支援事業所 TEXT,
  介護支援事業所番号 TEXT,
  介護支援事業所郵便番号 TEXT,
  介護支援事業所所在地 TEXT,
  介護支援事業所連絡先 TEXT,
  居宅介護支援事業者作成 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  自己作成 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  受給開始日 TEXT,
  受給中止日 TEXT,
  非該当 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  介護保険施設 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  医療機関入院 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  死亡 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  その他 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  保険給付率 REAL,
  公費給付有 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  公費給付無 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  低所得者対策有 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  低所得者対策無 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  前月までの短期入所利用日数 TEXT,
  日付 DATETIME,
  公費日数の割合 REAL,
  級地区分 TEXT,
  サービス識別 TEXT,
  表示 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  認定 TEXT,
  変更後認定 TEXT
);

CREATE TABLE 割当表 (
  番号 INTEGER,
  利用者 TEXT,
  サービス内容 TEXT,
  開始 DATETIME,
  終了 DATETIME,
  介護スタッフ TEXT,
  利用日 TEXT,
  実施年月 TEXT
);
CREATE INDEX 割当表_利用日_利用者 ON 割当表 (利用日, 利用者);

CREATE TABLE ZIPJIS (
  YUBIN TEXT COLLATE NOCASE,
  SIGAI TEXT
);
CREATE INDEX ZIPJIS_YUBIN ON ZIPJIS (YUBIN);

CREATE TABLE 介護給付費単位数サービスコード (
  サービスコード TEXT PRIMARY KEY,
  サービス内容 TEXT
);

INSERT INTO 事業者登録 VALUES ('1371501234', 'あおば訪問介護ステーション', '112-0002', '東京都文京区小石川2-14-6', '   03-3813-4521',
  'info@aoba-houmon.example', 'localhost', '1級地', '指定',
  'http://route.example/aoba/mon.html', 'http://route.example/aoba/tue.html', 'http://route.example/aoba/wed.html',
  'http://route.example/aoba/thu.html', 'http://route.example/aoba/fri.html', 'http://route.example/aoba/sat.html',
  'http://route.example/aoba/sun.html');

INSERT INTO 介護支援事業者 VALUES
 (1, '1370500111', 'こぶし居宅介護支援センター', '112-0012', '東京都文京区大塚3-5-8', '   03-3946-1182', '長谷川友子', 'kobushi@care.example'),
 (2, '1370500222', 'みどりケアプランセンター', '113-0021', '東京都文京区本駒込2-11-3', '   03-3822-5409', '岡本修', 'midori@care.example'),
 (3, '1371600333', 'けやき介護相談室', '170-0005', '東京都豊島区南大塚1-20-6', '   03-3947-3350', '清水恵美', 'keyaki@care.example'),
 (4, '1371700444', 'さくら地域包括支援センター', '114-0023', '東京都北区滝野川3-52-1', '   03-3916-2270', '村上直子', 'sakura@care.example');

INSERT INTO サービス実施者 VALUES
 (1, '木村和子', 'キムラカズコ', 'S43.06.12', 46, '112-0001', '東京都文京区白山4-12-5', '(03)-3941-2275', '(03)-3941-2276', '090-3218-4471',
  'kimura@aoba-houmon.example', '介護福祉士', '常勤ホームヘルパー', 'H27.04', '08:30:00', '17:30', 1, 1, 1, 1, 1, 0, 0),
 (2, '中島美穂', 'ナカジマミホ', 'S52.11.03', 37, '113-0033', '東京都文京区本郷5-24-9', '(03)-3812-6094', '(03)-3812-6095', '080-4127-9350',
  'nakajima@aoba-houmon.example', 'ホームヘルパー2級', '非常勤ホームヘルパー', 'H27.04', '09:00:00', '17:00', 1, 0, 1, 0, 1, 1, 0),
 (3, '小林健二', 'コバヤシケンジ', 'S49.02.25', 41, '330-0063', '埼玉県さいたま市浦和区高砂3-8-14', '(048)-822-6391', '(048)-822-6392', '090-6654-1038',
  'kobayashi@aoba-houmon.example', '介護福祉士', '常勤ホームヘルパー', 'H27.04', '09:30:00', '18:00', 0, 1, 0, 1, 0, 1, 1),
 (4, '松本由紀', 'マツモトユキ', 'S58.09.18', 31, '180-0004', '東京都武蔵野市吉祥寺本町2-17-3', '(0422)-21-5548', '(0422)-21-5549', '070-2281-6617',
  'matsumoto@aoba-houmon.example', 'ホームヘルパー1級', 'パート', 'H27.04', '10:00:00', '17:00', 1, 1, 0, 1, 0, 0, 1);

INSERT INTO サービス受給者 VALUES
 (1, 131052, '文京区', 1052031, 1, 0, 0, 'タナカキヨ', '田中キヨ', 11, '身体介護２', '09:00', '10:00', '要介護3',
  '112-0002', '東京都文京区小石川5-9-12', '   03-3814-6620', 1, 0, 1, 0, 1, 1, 0,
  'こぶし居宅介護支援センター', 'あおば訪問介護ステーション', 'H27.04', '訪問介護', NULL, NULL, 'T15.03.08', 89, 0, 1,
  '要介護3', '', '', 'H26.12.01', 'H27.05.31',
  '1371501234', 'あおば訪問介護ステーション', '東京都文京区小石川2-14-6', '   03-3813-4521', '木村和子', 'H26.11.20',
  'こぶし居宅介護支援センター', '1370500111', '112-0012', '東京都文京区大塚3-5-8', '   03-3946-1182', 1, 0,
  'H26.12.01', '', 0, 0, 0, 0, 0, 0.9, 0, 1, 0, 1, '0', NULL, 0, '1級地', '指定', 1, '要介護3', ''),
 (2, 131052, '文京区', 1052047, 1, 0, 0, 'ワタナベマサオ', '渡辺正男', 11, '生活援助３', '09:30', '10:30', '要介護1',
  '112-0012', '東京都文京区大塚5-3-18', '   03-3941-7753', 1, 1, 0, 1, 0, 0, 0,
  'みどりケアプランセンター', 'あおば訪問介護ステーション', 'H27.04', '訪問介護', NULL, NULL, 'S05.07.21', 84, 1, 0,
  '要介護1', '', '', 'H27.02.01', 'H27.07.31',
  '1371501234', 'あおば訪問介護ステーション', '東京都文京区小石川2-14-6', '   03-3813-4521', '木村和子', 'H27.01.26',
  'みどりケアプランセンター', '1370500222', '113-0021', '東京都文京区本駒込2-11-3', '   03-3822-5409', 1, 0,
  'H27.02.01', '', 0, 0, 0, 0, 0, 0.9, 0, 1, 0, 1, '0', NULL, 0, '1級地', '指定', 1, '要介護1', ''),
 (3, 131052, '文京区', 1052055, 1, 0, 0, 'イトウハル', '伊藤ハル', 11, '身体介護１', '10:00', '10:30', '要介護2',
  '113-0021', '東京都文京区本駒込4-6-2', '   03-3823-0914', 0, 1, 0, 1, 0, 1, 1,
  'こぶし居宅介護支援センター', 'あおば訪問介護ステーション', 'H27.04', '訪問介護', NULL, NULL, 'S02.12.01', 87, 0, 1,
  '要介護2', '', '', 'H27.01.01', 'H27.06.30',
  '1371501234', 'あおば訪問介護ステーション', '東京都文京区小石川2-14-6', '   03-3813-4521', '木村和子', 'H26.12.18',
  'こぶし居宅介護支援センター', '1370500111', '112-0012', '東京都文京区大塚3-5-8', '   03-3946-1182', 1, 0,
  'H27.01.01', '', 0, 0, 0, 0, 0, 0.9, 0, 1, 0, 1, '0', NULL, 0, '1級地', '指定', 1, '要介護2', ''),
 (4, 131169, '豊島区', 1160213, 1, 0, 0, 'カトウシゲル', '加藤茂', 11, '身体介護３', '13:00', '14:30', '要介護4',
  '170-0005', '東京都豊島区南大塚2-31-7', '   03-3944-2687', 1, 0, 1, 0, 1, 0, 1,
  'けやき介護相談室', 'あおば訪問介護ステーション', 'H27.04', '訪問介護', NULL, NULL, 'S09.01.15', 81, 1, 0,
  '要介護4', '', '', 'H27.03.01', 'H27.08.31',
  '1371501234', 'あおば訪問介護ステーション', '東京都文京区小石川2-14-6', '   03-3813-4521', '木村和子', 'H27.02.23',
  'けやき介護相談室', '1371600333', '170-0005', '東京都豊島区南大塚1-20-6', '   03-3947-3350', 1, 0,
  'H27.03.01', '', 0, 0, 0, 0, 0, 0.9, 0, 1, 0, 1, '0', NULL, 0, '1級地', '指定', 1, '要介護4', ''),
 (5, 131177, '北区', 1170328, 1, 0, 0, 'ヨシダトシコ', '吉田トシ子', 61, '予防訪問介護Ⅱ', '14:00', '15:00', '要支援2',
  '114-0023', '東京都北区滝野川6-14-9', '   03-3915-8846', 0, 1, 0, 0, 1, 0, 0,
  'さくら地域包括支援センター', 'あおば訪問介護ステーション', 'H27.04', '介護予防訪問介護', NULL, NULL, 'S14.05.30', 75, 0, 1,
  '要支援2', '', '', 'H26.11.01', 'H27.04.30',
  '1371501234', 'あおば訪問介護ステーション', '東京都文京区小石川2-14-6', '   03-3813-4521', '木村和子', 'H26.10.27',
  'さくら地域包括支援センター', '1371700444', '114-0023', '東京都北区滝野川3-52-1', '   03-3916-2270', 1, 0,
  'H26.11.01', '', 0, 0, 0, 0, 0, 0.9, 0, 1, 0, 1, '0', NULL, 0, '1級地', '指定', 1, '要支援2', ''),
 (6, 131052, '文京区', 1052063, 0, 1, 0, 'ヤマグチキヨシ', '山口清', 11, '身体介護２', '15:30', '16:30', '要介護2',
  '113-0033', '東京都文京区本郷2-40-11', '   03-3815-6372', 1, 1, 0, 1, 0, 1, 1,
  'けやき介護相談室', 'あおば訪問介護ステーション', 'H27.04', '訪問介護', NULL, NULL, 'S27.08.09', 62, 1, 0,
  '要介護2', '', '', 'H27.04.01', 'H27.09.30',
  '1371501234', 'あおば訪問介護ステーション', '東京都文京区小石川2-14-6', '   03-3813-4521', '木村和子', 'H27.03.25',
  'けやき介護相談室', '1371600333', '170-0005', '東京都豊島区南大塚1-20-6', '   03-3947-3350', 1, 0,
  'H27.04.01', '', 0, 0, 0, 0, 0, 0.9, 0, 1, 0, 1, '0', NULL, 0, '1級地', '指定', 1, '要介護2', '');

INSERT INTO 割当表 VALUES
 (1, '田中キヨ', '身体介護２', '09:00:00', '10:00:00', '木村和子', '月', 'H27.04'),
 (2, '渡辺正男', '生活援助３', '09:30:00', '10:30:00', '中島美穂', '月', 'H27.04'),
 (4, '加藤茂', '身体介護３', '13:00:00', '14:30:00', '松本由紀', '月', 'H27.04'),
 (6, '山口清', '身体介護２', '15:30:00', '16:30:00', '木村和子', '月', 'H27.04'),
 (2, '渡辺正男', '生活援助３', '09:30:00', '10:30:00', '木村和子', '火', 'H27.04'),
 (3, '伊藤ハル', '身体介護１', '10:00:00', '10:30:00', '小林健二', '火', 'H27.04'),
 (5, '吉田トシ子', '予防訪問介護Ⅱ', '14:00:00', '15:00:00', '松本由紀', '火', 'H27.04'),
 (6, '山口清', '身体介護２', '15:30:00', '16:30:00', '木村和子', '火', 'H27.04'),
 (1, '田中キヨ', '身体介護２', '09:00:00', '10:00:00', '木村和子', '水', 'H27.04'),
 (4, '加藤茂', '身体介護３', '13:00:00', '14:30:00', '中島美穂', '水', 'H27.04'),
 (2, '渡辺正男', '生活援助３', '09:30:00', '10:30:00', '木村和子', '木', 'H27.04'),
 (3, '伊藤ハル', '身体介護１', '10:00:00', '10:30:00', '小林健二', '木', 'H27.04'),
 (6, '山口清', '身体介護２', '15:30:00', '16:30:00', '松本由紀', '木', 'H27.04'),
 (1, '田中キヨ', '身体介護２', '09:00:00', '10:00:00', '木村和子', '金', 'H27.04'),
 (4, '加藤茂', '身体介護３', '13:00:00', '14:30:00', '中島美穂', '金', 'H27.04'),
 (5, '吉田トシ子', '予防訪問介護Ⅱ', '14:00:00', '15:00:00', '木村和子', '金', 'H27.04'),
 (1, '田中キヨ', '身体介護２', '09:00:00', '10:00:00', '中島美穂', '土', 'H27.04'),
 (3, '伊藤ハル', '身体介護１', '10:00:00', '10:30:00', '小林健二', '土', 'H27.04'),
 (6, '山口清', '身体介護２', '15:30:00', '16:30:00', '中島美穂', '土', 'H27.04'),
 (3, '伊藤ハル', '身体介護１', '10:00:00', '10:30:00', '小林健二', '日', 'H27.04'),
 (4, '加藤茂', '身体介護３', '13:00:00', '14:30:00', '松本由紀', '日', 'H27.04'),
 (6, '山口清', '身体介護２', '15:30:00', '16:30:00', '小林健二', '日', 'H27.04');

INSERT INTO ZIPJIS VALUES
 ('112-0001', '03'), ('112-0002', '03'), ('112-0012', '03'), ('113-0021', '03'), ('113-0033', '03'),
 ('114-0023', '03'), ('170-0005', '03'), ('180-0004', '0422'), ('330-0063', '048');

INSERT INTO 介護給付費単位数サービスコード VALUES
 ('111111', '身体介護１'), ('111211', '身体介護２'), ('111311', '身体介護３'), ('112211', '生活援助２'), ('112311', '生活援助３'),
 ('611111', '予防訪問介護Ⅰ'), ('611211', '予防訪問介護Ⅱ'), ('611311', '予防訪問介護Ⅲ');
