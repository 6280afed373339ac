-- 介護給付費単位数等サービスコード_H27FYRev.mdb: the 59 per-service tables; column 0 the service code, column 1 its name.

CREATE TABLE [介護予防小規模多機能型居宅介護(短期利用)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [介護予防小規模多機能型居宅介護(短期利用以外)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [介護予防短期入所生活介護(1)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [介護予防短期入所生活介護(2)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [介護予防短期入所療養介護(医療施設等)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [介護予防短期入所療養介護(老健)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [介護予防認知症対応型共同生活介護(短期利用)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [介護予防認知症対応型共同生活介護(短期利用以外)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [介護老人福祉施設(1)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [介護老人福祉施設(2)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [地域密着型介護老人福祉施設(1)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [地域密着型介護老人福祉施設(2)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [地域密着型特定施設入居者生活介護(短期利用)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [地域密着型特定施設入居者生活介護(短期利用以外)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 定期巡回・随時対応型訪問介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [小規模多機能型居宅介護(短期利用)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [小規模多機能型居宅介護(短期利用以外)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [特定入所者介護(地域密着型)(1)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [特定入所者介護(地域密着型)(2)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [特定入所者介護予防サービス(1)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [特定入所者介護予防サービス(2)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [特定施設入居者生活介護(短期利用)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [特定施設入居者生活介護(短期利用以外)(1)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [特定施設入居者生活介護(短期利用以外)(2)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [短期入所生活介護(1)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [短期入所生活介護(2)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [短期入所療養介護(医療施設等)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [短期入所療養介護(老健)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [複合型サービス(短期利用)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [複合型サービス(短期利用以外)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [認知症対応型共同生活介護(短期利用)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [認知症対応型共同生活介護(短期利用以外)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [通所介護(1)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE [通所介護(2)] (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防居宅療養管理指導 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防支援 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防特定施設入居者生活介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防福祉用具貸与 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防訪問リハビリテーション (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防訪問介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防訪問入浴介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防訪問看護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防認知症対応型通所介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防通所リハビリテーション (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護予防通所介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護老人保健施設 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 介護老人療養施設 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 地域密着型通所介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 夜間対応型訪問介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 居宅介護支援 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 居宅療養管理指導 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 特定入所者介護サービス (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 福祉用具貸与 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 訪問リハビリテーション (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 訪問介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 訪問入浴介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 訪問看護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 認知症対応型通所介護 (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);
CREATE TABLE 通所リハビリテーション (サービスコード TEXT PRIMARY KEY, サービス内容 TEXT);

INSERT INTO 訪問介護 VALUES
 ('111111', '身体介護１'), ('111211', '身体介護２'), ('111311', '身体介護３'), ('112211', '生活援助２'), ('112311', '生活援助３');

INSERT INTO 介護予防訪問介護 VALUES
 ('611111', '予防訪問介護Ⅰ'), ('611211', '予防訪問介護Ⅱ'), ('611311', '予防訪問介護Ⅲ');
