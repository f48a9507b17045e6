-- e-提案書 database: the tables and columns that the forms' SQL names, and the master data that the
-- proposal wizard reads (client types, scenarios and the matrix of points between them).
CREATE TABLE employee (pk INTEGER PRIMARY KEY AUTOINCREMENT, ID TEXT, 氏名 TEXT, 会社名 TEXT, 支店名 TEXT, パスワード TEXT,
  郵便番号 TEXT, 住所 TEXT, TEL TEXT, FAX TEXT, 携帯番号 TEXT, Email TEXT, 秘密の質問（質問） INTEGER, 秘密の質問（回答） TEXT,
  作成日 TEXT, 更新日 TEXT);
CREATE TABLE client (pk INTEGER PRIMARY KEY AUTOINCREMENT, 会社名 TEXT, 業種 TEXT, 特記事項 TEXT, 作成日 TEXT, 更新日 TEXT);
CREATE TABLE project (pk INTEGER PRIMARY KEY AUTOINCREMENT, 案件名 TEXT, 事業所名 TEXT, 案件担当者 TEXT, 受注確率 INTEGER,
  受注予定月 TEXT, 受注商品 TEXT, 受注金額 INTEGER, 見積金額 INTEGER, 進捗度 INTEGER, 進捗課題 TEXT, 顧客pk INTEGER,
  作成日 TEXT, 更新日 TEXT);
CREATE TABLE business (pk INTEGER PRIMARY KEY AUTOINCREMENT, 回数 TEXT, 日付 TEXT, 内容 TEXT, 進捗度 INTEGER, 提案 TEXT,
  案件pk INTEGER, 作成日 TEXT, 更新日 TEXT);
CREATE TABLE proposal (pk INTEGER PRIMARY KEY AUTOINCREMENT, 提案日 TEXT, 確定 TEXT DEFAULT 'False', メモ TEXT, 提案領域 TEXT,
  顧客タイプ1 TEXT, 顧客タイプ2 TEXT, 顧客タイプ3 TEXT, 顧客タイプ4 TEXT, 顧客タイプ5 TEXT, 顧客タイプ6 TEXT,
  シナリオ1pk INTEGER, シナリオ2pk INTEGER, シナリオ3pk INTEGER, シナリオ4pk INTEGER, シナリオ5pk INTEGER,
  シナリオ6pk INTEGER, シナリオ7pk INTEGER, シナリオ8pk INTEGER, シナリオ9pk INTEGER, シナリオ10pk INTEGER,
  シナリオ11pk INTEGER, シナリオ12pk INTEGER, シナリオ13pk INTEGER, シナリオ14pk INTEGER, シナリオ15pk INTEGER,
  シナリオ16pk INTEGER, シナリオ17pk INTEGER, シナリオ18pk INTEGER, シナリオ19pk INTEGER, シナリオ20pk INTEGER,
  商品1pk INTEGER, 商品2pk INTEGER, 商品3pk INTEGER, 提携先名称 TEXT, 敬称 TEXT, 提出日 TEXT, はじめに TEXT,
  シナリオ1 TEXT, シナリオ2 TEXT, シナリオ3 TEXT, シナリオ4 TEXT, シナリオ5 TEXT, シナリオ6 TEXT, シナリオ7 TEXT,
  シナリオ8 TEXT, シナリオ9 TEXT, シナリオ10 TEXT, シナリオ11 TEXT, シナリオ12 TEXT, シナリオ13 TEXT, シナリオ14 TEXT,
  シナリオ15 TEXT, シナリオ16 TEXT, シナリオ17 TEXT, シナリオ18 TEXT, シナリオ19 TEXT, シナリオ20 TEXT,
  商品1 TEXT, 商品2 TEXT, 商品3 TEXT, 会社名 TEXT, 部署名 TEXT, 担当者名 TEXT, 郵便番号 TEXT, 住所 TEXT, TEL TEXT, FAX TEXT,
  携帯番号 TEXT, Email TEXT, 案件pk INTEGER, 作成日 TEXT, 更新日 TEXT);
CREATE TABLE product (pk INTEGER PRIMARY KEY AUTOINCREMENT, 商品名 TEXT, 提案領域 TEXT, 画像 TEXT, 画像名称 TEXT,
  キャッチフレーズ1 TEXT, キャッチフレーズ2 TEXT, キャッチフレーズ3 TEXT, 使用日 TEXT, 作成日 TEXT, 更新日 TEXT);
CREATE TABLE scenario (pk INTEGER PRIMARY KEY AUTOINCREMENT, 提案領域 TEXT, 分野 TEXT, 文 TEXT, 使用日 TEXT);
CREATE TABLE client_type (pk INTEGER PRIMARY KEY AUTOINCREMENT, 提案領域 TEXT, 大タイプ TEXT, 領域 TEXT, タイプ TEXT);
CREATE TABLE matrix (pk INTEGER PRIMARY KEY AUTOINCREMENT, client_typePk INTEGER, scenario1Pk INTEGER, scenario2Pk INTEGER,
  点数 INTEGER);

-- 顧客タイプ: 6 領域 x 3 タイプ for each 提案領域, in pk order (E206 puts row n on RadioButton n+1).
INSERT INTO client_type (提案領域, 大タイプ, 領域, タイプ) VALUES
 ('開発','基本タイプ','開発対象','製品'),('開発','基本タイプ','開発対象','用途（原料・材料）'),('開発','基本タイプ','開発対象','ソフト・サービス'),
 ('開発','基本タイプ','開発方針','機能重視'),('開発','基本タイプ','開発方針','コスト重視'),('開発','基本タイプ','開発方針','品質重視'),
 ('開発','基本タイプ','主要業務','設計業務'),('開発','基本タイプ','主要業務','実験業務'),('開発','基本タイプ','主要業務','研究業務'),
 ('開発','個別タイプ','開発風土','コミュニケーション型'),('開発','個別タイプ','開発風土','チームワーク・PJ型'),('開発','個別タイプ','開発風土','単独集中型'),
 ('開発','個別タイプ','開発者規模','小（１０人未満）'),('開発','個別タイプ','開発者規模','中（１０人～２９人）'),('開発','個別タイプ','開発者規模','大（３０人以上）'),
 ('開発','個別タイプ','施設形態','事務所・オフィス内'),('開発','個別タイプ','施設形態','研究所・ラボ（単独）'),('開発','個別タイプ','施設形態','工場内施設（併設）'),
 ('製造','基本タイプ','生産形態','受注生産'),('製造','基本タイプ','生産形態','見込生産'),('製造','基本タイプ','生産形態','個別生産'),
 ('製造','基本タイプ','製造方針','納期重視'),('製造','基本タイプ','製造方針','原価重視'),('製造','基本タイプ','製造方針','品質第一'),
 ('製造','基本タイプ','主要工程','加工'),('製造','基本タイプ','主要工程','組立'),('製造','基本タイプ','主要工程','検査'),
 ('製造','個別タイプ','現場風土','改善活動型'),('製造','個別タイプ','現場風土','指示遵守型'),('製造','個別タイプ','現場風土','熟練者依存型'),
 ('製造','個別タイプ','工場規模','小規模工場'),('製造','個別タイプ','工場規模','中規模工場'),('製造','個別タイプ','工場規模','大規模工場'),
 ('製造','個別タイプ','設備形態','手作業中心'),('製造','個別タイプ','設備形態','半自動ライン'),('製造','個別タイプ','設備形態','全自動ライン'),
 ('販売','基本タイプ','販売対象','法人向け'),('販売','基本タイプ','販売対象','個人向け'),('販売','基本タイプ','販売対象','代理店向け'),
 ('販売','基本タイプ','販売方針','価格訴求'),('販売','基本タイプ','販売方針','提案型'),('販売','基本タイプ','販売方針','サービス重視'),
 ('販売','基本タイプ','販売経路','店舗販売'),('販売','基本タイプ','販売経路','訪問販売'),('販売','基本タイプ','販売経路','通信販売'),
 ('販売','個別タイプ','営業風土','個人プレー型'),('販売','個別タイプ','営業風土','チーム営業型'),('販売','個別タイプ','営業風土','管理重視型'),
 ('販売','個別タイプ','営業規模','営業５人未満'),('販売','個別タイプ','営業規模','営業５～１９人'),('販売','個別タイプ','営業規模','営業２０人以上'),
 ('販売','個別タイプ','拠点形態','本社のみ'),('販売','個別タイプ','拠点形態','支店あり'),('販売','個別タイプ','拠点形態','全国展開'),
 ('物流','基本タイプ','取扱品','小物・軽量品'),('物流','基本タイプ','取扱品','大物・重量品'),('物流','基本タイプ','取扱品','温度管理品'),
 ('物流','基本タイプ','物流方針','スピード重視'),('物流','基本タイプ','物流方針','コスト削減'),('物流','基本タイプ','物流方針','正確性重視'),
 ('物流','基本タイプ','主要作業','入荷・保管'),('物流','基本タイプ','主要作業','ピッキング'),('物流','基本タイプ','主要作業','配送'),
 ('物流','個別タイプ','運営形態','自社運営'),('物流','個別タイプ','運営形態','一部委託'),('物流','個別タイプ','運営形態','全面委託'),
 ('物流','個別タイプ','倉庫規模','小型倉庫'),('物流','個別タイプ','倉庫規模','中型倉庫'),('物流','個別タイプ','倉庫規模','大型倉庫'),
 ('物流','個別タイプ','拠点数','１拠点'),('物流','個別タイプ','拠点数','２～５拠点'),('物流','個別タイプ','拠点数','６拠点以上');

-- シナリオ: six sentences for each 分野, made for every 提案領域.
CREATE TEMP TABLE area (name TEXT);
INSERT INTO area VALUES ('開発'),('製造'),('販売'),('物流');
CREATE TEMP TABLE phrase (分野 TEXT, no INTEGER, 文 TEXT);
INSERT INTO phrase VALUES
 ('問題点',1,'の情報が部門間で共有されていない'),('問題点',2,'の進捗が見えず遅れに気づくのが遅い'),('問題点',3,'のノウハウが担当者個人に偏っている'),
 ('問題点',4,'の資料作りに時間がかかっている'),('問題点',5,'のコストが把握できていない'),('問題点',6,'の品質にばらつきがある'),
 ('導入メリット',1,'の情報を全員がすぐに参照できる'),('導入メリット',2,'の進捗をリアルタイムに把握できる'),('導入メリット',3,'のノウハウを組織の財産にできる'),
 ('導入メリット',4,'の資料作成の時間を半分にできる'),('導入メリット',5,'のコストを見える化できる'),('導入メリット',6,'の品質を一定に保てる'),
 ('ニーズ',1,'の情報を一元管理したい'),('ニーズ',2,'の進捗を見える化したい'),('ニーズ',3,'のノウハウを共有したい'),
 ('ニーズ',4,'の事務作業を減らしたい'),('ニーズ',5,'のコストを下げたい'),('ニーズ',6,'の品質を安定させたい'),
 ('サポート',1,'の導入時に操作研修を行います'),('サポート',2,'の運用を専任担当が支援します'),('サポート',3,'のデータ移行を代行します'),
 ('サポート',4,'の定期点検を実施します'),('サポート',5,'の問い合わせに電話で即日回答します'),('サポート',6,'の改善提案を定期的に行います'),
 ('はじめに',1,'の課題を解決するご提案をお持ちしました'),('はじめに',2,'の現状を伺い、改善案をまとめました'),('はじめに',3,'の効率化に向けたご提案です'),
 ('はじめに',4,'の品質向上に向けたご提案です'),('はじめに',5,'のコスト削減に向けたご提案です'),('はじめに',6,'の情報共有に向けたご提案です');
INSERT INTO scenario (提案領域, 分野, 文)
 SELECT area.name, phrase.分野, area.name || '業務' || phrase.文 FROM area, phrase ORDER BY area.rowid, phrase.rowid;

-- マトリクス: points from each client type to each need, and from each problem, benefit and support
-- to each need, within one 提案領域.
INSERT INTO matrix (client_typePk, scenario2Pk, 点数)
 SELECT t.pk, n.pk, (t.pk * 7 + n.pk * 3) % 5 + 1 FROM client_type t, scenario n
 WHERE n.分野 = 'ニーズ' AND n.提案領域 = t.提案領域 ORDER BY t.pk, n.pk;
INSERT INTO matrix (scenario1Pk, scenario2Pk, 点数)
 SELECT s.pk, n.pk, (s.pk * 5 + n.pk * 2) % 5 + 1 FROM scenario s, scenario n
 WHERE s.分野 IN ('問題点', '導入メリット', 'サポート') AND n.分野 = 'ニーズ' AND n.提案領域 = s.提案領域 ORDER BY s.pk, n.pk;
